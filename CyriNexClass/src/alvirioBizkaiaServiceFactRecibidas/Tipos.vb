' XSD types of this web reference that only a sibling reference held, with this agency's XML namespace.
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServiceFactRecibidas

	Public Class CabeceraAlvirio

		Private iDVersionAlvirioField As VersionAlvirioType

		Private titularField As PersonaFisicaJuridicaESType

		Private tipoComunicacionField As ClaveTipoComunicacionType

		Public Property IDVersionAlvirio() As VersionAlvirioType
			Get
				Return Me.iDVersionAlvirioField
			End Get
			Set(value As VersionAlvirioType)
				Me.iDVersionAlvirioField = value
			End Set
		End Property

		Public Property Titular() As PersonaFisicaJuridicaESType
			Get
				Return Me.titularField
			End Get
			Set(value As PersonaFisicaJuridicaESType)
				Me.titularField = value
			End Set
		End Property

		Public Property TipoComunicacion() As ClaveTipoComunicacionType
			Get
				Return Me.tipoComunicacionField
			End Get
			Set(value As ClaveTipoComunicacionType)
				Me.tipoComunicacionField = value
			End Set
		End Property
	End Class

''' <summary>
''' Most classes below carry the same attributes. Serializable allows runtime serialization of
''' instances, which also requires every field's type to be serializable. DebuggerStepThrough makes
''' the debugger step over these accessors. DesignerCategory("code") keeps design tools from opening
''' the class as a component. XmlType puts the type in the SuministroInformacion namespace, so
''' XmlSerializer qualifies it there. This type holds an issuer, an invoice series-number and issue
''' date, and a client identity.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Public Class ClavePaginacionClienteType
    
    ''' <summary>
    ''' Issuer of the key, typed with an anonymous nested class. In XML its element appears inline
    ''' under this key. Its class cannot be swapped for ClavePaginacionProveedorTypeIDEmisorFactura,
    ''' even though both hold the same two strings.
    ''' </summary>
    Private iDEmisorFacturaField As ClavePaginacionClienteTypeIDEmisorFactura
    
    ''' <summary>
    ''' The series-number is held as a String, so its text, including leading zeros or letters,
    ''' reaches the XML exactly as assigned.
    ''' </summary>
    Private numSerieFacturaEmisorField As String
    
    ''' <summary>
    ''' The issue date is text as well. XmlSerializer copies it verbatim, so the caller must supply
    ''' it already in the date format the schema expects. Nothing here parses it as a DateTime,
    ''' applies a culture or shifts a time zone.
    ''' </summary>
    Private fechaExpedicionFacturaEmisorField As String
    
    ''' <summary>
    ''' The client part is the member that sets this key apart from ClavePaginacionProveedorType,
    ''' which has only the other three.
    ''' </summary>
    Private clienteField As PersonaFisicaJuridicaUnicaESType
    
    ''' <summary>
    ''' Like every property in this class, a plain pass-through to its field. No XmlElement
    ''' attribute renames it, so the serializer uses the property name as the element name. Renaming
    ''' the property therefore renames the element.
    ''' </summary>
    Public Property IDEmisorFactura() As ClavePaginacionClienteTypeIDEmisorFactura
        Get
            Return Me.iDEmisorFacturaField
        End Get
        Set
            Me.iDEmisorFacturaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' If this property is left Nothing, XmlSerializer omits the element, because String is a
    ''' reference type and no IsNullable setting asks for an xsi:nil marker.
    ''' </summary>
    Public Property NumSerieFacturaEmisor() As String
        Get
            Return Me.numSerieFacturaEmisorField
        End Get
        Set
            Me.numSerieFacturaEmisorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Paired with NumSerieFacturaEmisor, this identifies one invoice of the issuer. Nothing in the
    ''' class checks that both are filled together.
    ''' </summary>
    Public Property FechaExpedicionFacturaEmisor() As String
        Get
            Return Me.fechaExpedicionFacturaEmisorField
        End Get
        Set
            Me.fechaExpedicionFacturaEmisorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning here replaces the whole client identity at once. No member-by-member merge with an
    ''' earlier value takes place.
    ''' </summary>
    Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
        Get
            Return Me.clienteField
        End Get
        Set
            Me.clienteField = value
        End Set
    End Property
End Class

''' <summary>
''' AnonymousType:=True tells XmlSerializer this class is the inline type of the IDEmisorFactura
''' element. It never writes an xsi:type name for it, and the schema cannot reference the type by
''' name elsewhere.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Public Class ClavePaginacionClienteTypeIDEmisorFactura
    
    ''' <summary>
    ''' The name or business name is free text. No length or character limit is applied on
    ''' assignment, so any limit the schema sets is not enforced here.
    ''' </summary>
    Private nombreRazonField As String
    
    ''' <summary>
    ''' The tax identifier is held as plain text. This class performs no format or check-digit
    ''' validation.
    ''' </summary>
    Private nIFField As String
    
    Public Property NombreRazon() As String
        Get
            Return Me.nombreRazonField
        End Get
        Set
            Me.nombreRazonField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Element name NIF comes straight from the property name. Changing the casing of the property
    ''' would change the element the serializer writes and expects.
    ''' </summary>
    Public Property NIF() As String
        Get
            Return Me.nIFField
        End Get
        Set
            Me.nIFField = value
        End Set
    End Property
End Class

''' <summary>
''' Same shape as ClavePaginacionClienteType minus the Cliente member. Because the two are separate
''' classes, an instance of one cannot be assigned where the other is expected.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Public Class ClavePaginacionProveedorType
    
    ''' <summary>
    ''' Issuer of this provider-side key, using its own anonymous nested class rather than the
    ''' client key's one.
    ''' </summary>
    Private iDEmisorFacturaField As ClavePaginacionProveedorTypeIDEmisorFactura
    
    ''' <summary>
    ''' Series-number as text, passed to the XML without trimming or padding.
    ''' </summary>
    Private numSerieFacturaEmisorField As String
    
    ''' <summary>
    ''' Issue date kept as text; the same verbatim-copy rule applies as for the client key's date.
    ''' </summary>
    Private fechaExpedicionFacturaEmisorField As String
    
    ''' <summary>
    ''' A pass-through property. A maintainer copying values from the client key must create a new
    ''' ClavePaginacionProveedorTypeIDEmisorFactura, since the two issuer classes do not convert
    ''' into each other.
    ''' </summary>
    Public Property IDEmisorFactura() As ClavePaginacionProveedorTypeIDEmisorFactura
        Get
            Return Me.iDEmisorFacturaField
        End Get
        Set
            Me.iDEmisorFacturaField = value
        End Set
    End Property
    
    Public Property NumSerieFacturaEmisor() As String
        Get
            Return Me.numSerieFacturaEmisorField
        End Get
        Set
            Me.numSerieFacturaEmisorField = value
        End Set
    End Property
    
    Public Property FechaExpedicionFacturaEmisor() As String
        Get
            Return Me.fechaExpedicionFacturaEmisorField
        End Get
        Set
            Me.fechaExpedicionFacturaEmisorField = value
        End Set
    End Property
End Class

''' <summary>
''' Inline nested type of the provider key's IDEmisorFactura element. It matches the client key's
''' issuer class member for member, yet it is a distinct class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Public Class ClavePaginacionProveedorTypeIDEmisorFactura
    
    ''' <summary>
    ''' Business name text behind NombreRazon, assigned without checks.
    ''' </summary>
    Private nombreRazonField As String
    
    ''' <summary>
    ''' Identifier text behind NIF; an empty string and Nothing are both accepted. Nothing leaves
    ''' the element out of the XML altogether.
    ''' </summary>
    Private nIFField As String
    
    Public Property NombreRazon() As String
        Get
            Return Me.nombreRazonField
        End Get
        Set
            Me.nombreRazonField = value
        End Set
    End Property
    
    Public Property NIF() As String
        Get
            Return Me.nIFField
        End Get
        Set
            Me.nIFField = value
        End Set
    End Property
End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaCobrosType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' The cobros filter is the only member ConsultaCobrosType adds on top of
        ''' ConsultaInformacion. Its element is qualified with the ConsultaLR namespace that the
        ''' class's XmlType sets. Members inherited from ConsultaInformacion keep whatever namespace
        ''' that base declares.
        ''' </summary>
        Private filtroConsultaCobrosField As LRFiltroCobrosType
        
        ''' <summary>
        ''' A pass-through; a query built without assigning it carries no filter value from this
        ''' class.
        ''' </summary>
        Public Property FiltroConsultaCobros() As LRFiltroCobrosType
            Get
                Return Me.filtroConsultaCobrosField
            End Get
            Set
                Me.filtroConsultaCobrosField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaInmueblesAdicionalesType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Filter for the additional-property query, following the same pattern: one member added
        ''' to ConsultaInformacion, with the ConsultaLR namespace fixed by XmlType.
        ''' </summary>
        Private filtroConsultaInmueblesAdicionalesField As LRFiltroInmueblesAdicionalesType
        
        ''' <summary>
        ''' Assigning a new filter object replaces the previous one whole; the property keeps no
        ''' history or merge.
        ''' </summary>
        Public Property FiltroConsultaInmueblesAdicionales() As LRFiltroInmueblesAdicionalesType
            Get
                Return Me.filtroConsultaInmueblesAdicionalesField
            End Get
            Set
                Me.filtroConsultaInmueblesAdicionalesField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaPagosType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Payment-query filter, the counterpart of ConsultaCobrosType's cobros filter. Both
        ''' classes derive from ConsultaInformacion but hold different filter classes.
        ''' </summary>
        Private filtroConsultaPagosField As LRFiltroPagosType
        
        ''' <summary>
        ''' A plain accessor; the class adds no logic around the filter.
        ''' </summary>
        Public Property FiltroConsultaPagos() As LRFiltroPagosType
            Get
                Return Me.filtroConsultaPagosField
            End Get
            Set
                Me.filtroConsultaPagosField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class ContraparteConsultaType
        
        ''' <summary>
        ''' Counterparty name used in query filters. Reordering the properties of this class can
        ''' reorder the XML elements, since XmlSerializer emits members in the order reflection
        ''' reports them, which follows declaration in practice.
        ''' </summary>
        Private nombreRazonField As String
        
        ''' <summary>
        ''' Holds exactly one of two identifier shapes. The runtime type of the stored value decides
        ''' which element is written.
        ''' </summary>
        Private itemField As Object
        
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Choice mapping. Assigning a String writes the text inside a NIF element. Assigning an
        ''' IDOtroType writes an IDOtro element with its children. Nothing writes neither. On
        ''' reading, the element name decides which type is created, so callers must test the
        ''' runtime type before casting. XmlSerializer has no element name for a value of any other
        ''' type and cannot write it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
    End Class

''' <summary>
''' Breakdown of a received invoice into two optional VAT lists. The first list uses the five-member
''' DetalleIVARecibida2Type and the second the seven-member DetalleIVARecibidaType.
''' FacturaRecibidaType and both received-side response types reach it through DesgloseFactura.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Public Class DesgloseFacturaRecibidasType
    
    ''' <summary>
    ''' When this array is Nothing, the InversionSujetoPasivo wrapper element is left out of the XML
    ''' altogether. An empty array still yields an empty wrapper element.
    ''' </summary>
    Private inversionSujetoPasivoField() As DetalleIVARecibida2Type
    
    ''' <summary>
    ''' Second list; it is independent of the first, so either, both or neither may be filled.
    ''' </summary>
    Private desgloseIVAField() As DetalleIVARecibidaType
    
    ''' <summary>
    ''' XmlArrayItem names the wrapper element after the property and each entry DetalleIVA. A
    ''' two-entry array therefore becomes one InversionSujetoPasivo element containing two
    ''' DetalleIVA elements. IsNullable:=False means no xsi:nil marker is written for entries.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=false)>  _
    Public Property InversionSujetoPasivo() As DetalleIVARecibida2Type()
        Get
            Return Me.inversionSujetoPasivoField
        End Get
        Set
            Me.inversionSujetoPasivoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Entries here carry the same DetalleIVA name as in InversionSujetoPasivo. Only the enclosing
    ''' wrapper tells a reader which list, and so which entry class, applies.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=false)>  _
    Public Property DesgloseIVA() As DetalleIVARecibidaType()
        Get
            Return Me.desgloseIVAField
        End Get
        Set
            Me.desgloseIVAField = value
        End Set
    End Property
End Class

''' <summary>
''' Three amounts of a rectification, each kept as text. FacturaType and FacturaRespuestaType both
''' reach this class through their ImporteRectificacion member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Public Class DesgloseRectificacionType
    
    ''' <summary>
    ''' The base amount is written exactly as stored, so the decimal separator and the number of
    ''' decimals are the caller's choice and are not normalised. For example, 100.5 and 100.50
    ''' produce different XML text for the same amount.
    ''' </summary>
    Private baseRectificadaField As String
    
    ''' <summary>
    ''' The rectified quota is not derived from BaseRectificada here; a caller must compute and
    ''' format it before assigning.
    ''' </summary>
    Private cuotaRectificadaField As String
    
    ''' <summary>
    ''' The surcharge amount is also optional text. Left Nothing, it produces no element.
    ''' </summary>
    Private cuotaRecargoRectificadoField As String
    
    Public Property BaseRectificada() As String
        Get
            Return Me.baseRectificadaField
        End Get
        Set
            Me.baseRectificadaField = value
        End Set
    End Property
    
    Public Property CuotaRectificada() As String
        Get
            Return Me.cuotaRectificadaField
        End Get
        Set
            Me.cuotaRectificadaField = value
        End Set
    End Property
    
    Public Property CuotaRecargoRectificado() As String
        Get
            Return Me.cuotaRecargoRectificadoField
        End Get
        Set
            Me.cuotaRecargoRectificadoField = value
        End Set
    End Property
End Class

''' <summary>
''' VAT detail without the compensation members. Its only use in this namespace's breakdown class is
''' the InversionSujetoPasivo list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Public Class DetalleIVARecibida2Type
    
    ''' <summary>
    ''' Rate as text. Nothing here checks that the rate applied to the base equals the quota. For
    ''' example, a rate of 21 on a base of 100.00 calls for a quota of 21.00, yet this class accepts
    ''' any combination.
    ''' </summary>
    Private tipoImpositivoField As String
    
    ''' <summary>
    ''' The taxable base is held as text, so no Decimal or Double rounding ever touches it inside
    ''' this class.
    ''' </summary>
    Private baseImponibleField As String
    
    ''' <summary>
    ''' The supported quota has no link to the other members beyond the caller's arithmetic.
    ''' </summary>
    Private cuotaSoportadaField As String
    
    ''' <summary>
    ''' The equivalence-surcharge rate is optional; Nothing leaves its element out.
    ''' </summary>
    Private tipoRecargoEquivalenciaField As String
    
    ''' <summary>
    ''' The surcharge quota pairs with TipoRecargoEquivalencia. The class does not require one
    ''' whenever the other is present.
    ''' </summary>
    Private cuotaRecargoEquivalenciaField As String
    
    Public Property TipoImpositivo() As String
        Get
            Return Me.tipoImpositivoField
        End Get
        Set
            Me.tipoImpositivoField = value
        End Set
    End Property
    
    Public Property BaseImponible() As String
        Get
            Return Me.baseImponibleField
        End Get
        Set
            Me.baseImponibleField = value
        End Set
    End Property
    
    Public Property CuotaSoportada() As String
        Get
            Return Me.cuotaSoportadaField
        End Get
        Set
            Me.cuotaSoportadaField = value
        End Set
    End Property
    
    Public Property TipoRecargoEquivalencia() As String
        Get
            Return Me.tipoRecargoEquivalenciaField
        End Get
        Set
            Me.tipoRecargoEquivalenciaField = value
        End Set
    End Property
    
    Public Property CuotaRecargoEquivalencia() As String
        Get
            Return Me.cuotaRecargoEquivalenciaField
        End Get
        Set
            Me.cuotaRecargoEquivalenciaField = value
        End Set
    End Property
End Class

''' <summary>
''' The same five members as DetalleIVARecibida2Type plus two compensation members. It is the entry
''' type of the DesgloseIVA list in DesgloseFacturaRecibidasType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Public Class DetalleIVARecibidaType
    
    ''' <summary>
    ''' Rate text for this line, stored unchanged; see the worked rate, base and quota example on
    ''' DetalleIVARecibida2Type.
    ''' </summary>
    Private tipoImpositivoField As String
    
    ''' <summary>
    ''' Base as text; amounts in each line are independent of the other lines in the same array.
    ''' </summary>
    Private baseImponibleField As String
    
    ''' <summary>
    ''' Quota text; the class sums nothing across lines.
    ''' </summary>
    Private cuotaSoportadaField As String
    
    Private tipoRecargoEquivalenciaField As String
    
    Private cuotaRecargoEquivalenciaField As String
    
    ''' <summary>
    ''' Percentage member with no counterpart in DetalleIVARecibida2Type. Being text with no range
    ''' check, even a value above 100 passes through.
    ''' </summary>
    Private porcentCompensacionREAGYPField As String
    
    ''' <summary>
    ''' Amount paired with the percentage. Whether it agrees with base and percentage is left to the
    ''' caller.
    ''' </summary>
    Private importeCompensacionREAGYPField As String
    
    Public Property TipoImpositivo() As String
        Get
            Return Me.tipoImpositivoField
        End Get
        Set
            Me.tipoImpositivoField = value
        End Set
    End Property
    
    Public Property BaseImponible() As String
        Get
            Return Me.baseImponibleField
        End Get
        Set
            Me.baseImponibleField = value
        End Set
    End Property
    
    Public Property CuotaSoportada() As String
        Get
            Return Me.cuotaSoportadaField
        End Get
        Set
            Me.cuotaSoportadaField = value
        End Set
    End Property
    
    Public Property TipoRecargoEquivalencia() As String
        Get
            Return Me.tipoRecargoEquivalenciaField
        End Get
        Set
            Me.tipoRecargoEquivalenciaField = value
        End Set
    End Property
    
    Public Property CuotaRecargoEquivalencia() As String
        Get
            Return Me.cuotaRecargoEquivalenciaField
        End Get
        Set
            Me.cuotaRecargoEquivalenciaField = value
        End Set
    End Property
    
    Public Property PorcentCompensacionREAGYP() As String
        Get
            Return Me.porcentCompensacionREAGYPField
        End Get
        Set
            Me.porcentCompensacionREAGYPField = value
        End Set
    End Property
    
    Public Property ImporteCompensacionREAGYP() As String
        Get
            Return Me.importeCompensacionREAGYPField
        End Get
        Set
            Me.importeCompensacionREAGYPField = value
        End Set
    End Property
End Class

''' <summary>
''' Issued-invoice record derived from FacturaType, whose XmlInclude lists this class, so it can
''' travel in a FacturaType slot marked by xsi:type. Members paired with a Specified Boolean follow
''' XmlSerializer's rule: the element is written only when the flag is True. Reading sets the flag
''' True when the element appears. Assigning the value alone therefore leaves the element out.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
Public Class FacturaExpedidaType
    Inherits FacturaType

    ''' <summary>
    ''' Property list. Nothing omits the DatosInmueble wrapper; otherwise each entry becomes a
    ''' DetalleInmueble element inside it.
    ''' </summary>
    Private datosInmuebleField() As DatosInmuebleType

    ''' <summary>
    ''' Transfer amount as text, copied to XML verbatim.
    ''' </summary>
    Private importeTransmisionInmueblesSujetoAIVAField As String

    ''' <summary>
    ''' Value of EmitidaPorTercerosODestinatario. It reaches the XML only while the flag in the next
    ''' field is True.
    ''' </summary>
    Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType

    ''' <summary>
    ''' Presence flag, False on a new instance. Setting the value without also setting this flag
    ''' produces no element.
    ''' </summary>
    Private emitidaPorTercerosODestinatarioFieldSpecified As Boolean

    ''' <summary>
    ''' Shares the EmitidaPorTercerosType value set with the previous member but has its own flag,
    ''' so the two are written independently.
    ''' </summary>
    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField As EmitidaPorTercerosType

    ''' <summary>
    ''' Flag for the gas-market member; it must be set separately from the flag of
    ''' EmitidaPorTercerosODestinatario.
    ''' </summary>
    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified As Boolean

    ''' <summary>
    ''' Value of VariosDestinatarios, governed by the flag below.
    ''' </summary>
    Private variosDestinatariosField As VariosDestinatariosType

    ''' <summary>
    ''' While False, VariosDestinatarios is skipped on write whatever it holds. After reading it is
    ''' True only if the element was present.
    ''' </summary>
    Private variosDestinatariosFieldSpecified As Boolean

    ''' <summary>
    ''' Cupon value; the same flag pairing applies.
    ''' </summary>
    Private cuponField As CuponType

    ''' <summary>
    ''' Presence flag for Cupon.
    ''' </summary>
    Private cuponFieldSpecified As Boolean

    ''' <summary>
    ''' Backing field for the member whose XML name contains dots; see the attribute on its
    ''' property.
    ''' </summary>
    Private facturaSinIdentifDestinatarioAritculo61dField As CompletaSinDestinatarioType

    ''' <summary>
    ''' Presence flag for that dotted-name member.
    ''' </summary>
    Private facturaSinIdentifDestinatarioAritculo61dFieldSpecified As Boolean

    ''' <summary>
    ''' Counterparty. Unlike the flagged members it has no Specified companion, so only its own
    ''' value decides whether it is written.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType

    ''' <summary>
    ''' Wrapper whose single Item holds one of two breakdown shapes.
    ''' </summary>
    Private tipoDesgloseField As FacturaExpedidaTypeTipoDesglose

    <System.Xml.Serialization.XmlArrayItemAttribute("DetalleInmueble", IsNullable:=False)> _
    Public Property DatosInmueble() As DatosInmuebleType()
        Get
            Return Me.datosInmuebleField
        End Get
        Set(value As DatosInmuebleType())
            ' VB identifiers ignore case, so Value here is the setter's parameter, the same as
            ' value.
            Me.datosInmuebleField = Value
        End Set
    End Property

    ''' <summary>
    ''' A pass-through accessor for the transfer amount text.
    ''' </summary>
    Public Property ImporteTransmisionInmueblesSujetoAIVA() As String
        Get
            Return Me.importeTransmisionInmueblesSujetoAIVAField
        End Get
        Set(value As String)
            Me.importeTransmisionInmueblesSujetoAIVAField = Value
        End Set
    End Property

    ''' <summary>
    ''' Reading this value says nothing about whether it will be serialized; check
    ''' EmitidaPorTercerosODestinatarioSpecified for that.
    ''' </summary>
    Public Property EmitidaPorTercerosODestinatario() As EmitidaPorTercerosType
        Get
            Return Me.emitidaPorTercerosODestinatarioField
        End Get
        Set(value As EmitidaPorTercerosType)
            Me.emitidaPorTercerosODestinatarioField = Value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer still finds it by naming
    ''' convention, the member name followed by Specified, and uses it to decide whether to write
    ''' EmitidaPorTercerosODestinatario.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property EmitidaPorTercerosODestinatarioSpecified() As Boolean
        Get
            Return Me.emitidaPorTercerosODestinatarioFieldSpecified
        End Get
        Set(value As Boolean)
            Me.emitidaPorTercerosODestinatarioFieldSpecified = value
        End Set
    End Property

    Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas() As EmitidaPorTercerosType
        Get
            Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField
        End Get
        Set(value As EmitidaPorTercerosType)
            Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField = Value
        End Set
    End Property

    ''' <summary>
    ''' Pairs with its value purely by name. Renaming either property silently breaks the pairing,
    ''' and the element is then governed by its value alone.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified() As Boolean
        Get
            Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified
        End Get
        Set(value As Boolean)
            Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Set VariosDestinatariosSpecified as well, or this value never reaches the XML.
    ''' </summary>
    Public Property VariosDestinatarios() As VariosDestinatariosType
        Get
            Return Me.variosDestinatariosField
        End Get
        Set(value As VariosDestinatariosType)
            Me.variosDestinatariosField = Value
        End Set
    End Property

    ''' <summary>
    ''' The flag is ignored as an element but read by convention, the same as the other Specified
    ''' properties.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property VariosDestinatariosSpecified() As Boolean
        Get
            Return Me.variosDestinatariosFieldSpecified
        End Get
        Set(value As Boolean)
            Me.variosDestinatariosFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Set CuponSpecified as well; the value alone is not written.
    ''' </summary>
    Public Property Cupon() As CuponType
        Get
            Return Me.cuponField
        End Get
        Set(value As CuponType)
            Me.cuponField = Value
        End Set
    End Property

    ''' <summary>
    ''' Presence flag for Cupon, read and written by the serializer but never emitted as XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CuponSpecified() As Boolean
        Get
            Return Me.cuponFieldSpecified
        End Get
        Set(value As Boolean)
            Me.cuponFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' The element name contains dots, which no identifier can, so the XML name lives only in this
    ''' attribute. Renaming the property leaves the XML unchanged. Editing the string changes the
    ''' element the serializer writes and expects.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FacturaSinIdentifDestinatarioAritculo6.1.d")> _
    Public Property FacturaSinIdentifDestinatarioAritculo61d() As CompletaSinDestinatarioType
        Get
            Return Me.facturaSinIdentifDestinatarioAritculo61dField
        End Get
        Set(value As CompletaSinDestinatarioType)
            Me.facturaSinIdentifDestinatarioAritculo61dField = Value
        End Set
    End Property

    ''' <summary>
    ''' Pairs by the property name FacturaSinIdentifDestinatarioAritculo61d, not by the dotted
    ''' element name the attribute sets.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FacturaSinIdentifDestinatarioAritculo61dSpecified() As Boolean
        Get
            Return Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified
        End Get
        Set(value As Boolean)
            Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' No flag gates this member; a non-Nothing value is always written.
    ''' </summary>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As PersonaFisicaJuridicaType)
            Me.contraparteField = Value
        End Set
    End Property

    ''' <summary>
    ''' The choice between the two breakdown forms is made inside the wrapper, not here.
    ''' </summary>
    Public Property TipoDesglose() As FacturaExpedidaTypeTipoDesglose
        Get
            Return Me.tipoDesgloseField
        End Get
        Set(value As FacturaExpedidaTypeTipoDesglose)
            Me.tipoDesgloseField = Value
        End Set
    End Property

End Class

''' <summary>
''' Anonymous inline type of TipoDesglose; it exists only to hold the choice in Item.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
Public Class FacturaExpedidaTypeTipoDesglose

    ''' <summary>
    ''' Typed Object so that either breakdown class fits. The compiler cannot check which one is
    ''' stored.
    ''' </summary>
    Private itemField As Object

    ''' <summary>
    ''' Assigning a TipoSinDesgloseType writes a DesgloseFactura element, and a TipoConDesgloseType
    ''' writes DesgloseTipoOperacion. On reading, the element name picks the class. Code that
    ''' consumes Item must test TypeOf Item Is before casting.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DesgloseFactura", GetType(TipoSinDesgloseType)), _
     System.Xml.Serialization.XmlElementAttribute("DesgloseTipoOperacion", GetType(TipoConDesgloseType))> _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set(value As Object)
            Me.itemField = value
        End Set
    End Property
End Class

    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class FacturaRecibidaType
        Inherits FacturaType
        
        ''' <summary>
        ''' Received-invoice record derived from FacturaType in the SuministroInformacion namespace.
        ''' It adds breakdown, counterparty, accounting-registration date and deductible quota.
        ''' XmlSerializer writes the inherited FacturaType members before these.
        ''' </summary>
        Private desgloseFacturaField As DesgloseFacturaRecibidasType
        
        ''' <summary>
        ''' Counterparty with its NIF-or-IDOtro choice; it has no presence flag.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Accounting-registration date as text, copied verbatim like the other dates here.
        ''' </summary>
        Private fechaRegContableField As String
        
        ''' <summary>
        ''' Deductible quota as text. Nothing here relates it to the quotas in DesgloseFactura, so
        ''' any sum check belongs to the caller.
        ''' </summary>
        Private cuotaDeducibleField As String
        
        ''' <summary>
        ''' The breakdown object holds two optional arrays. Assigning one with both arrays Nothing
        ''' yields an empty DesgloseFactura element.
        ''' </summary>
        Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
            Get
                Return Me.desgloseFacturaField
            End Get
            Set
                Me.desgloseFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning replaces the counterparty object whole.
        ''' </summary>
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
    End Class

    ''' <summary>
    ''' Response-side twin of FacturaExpedidaType, in the RespuestaConsultaLR namespace. It has the
    ''' same issued-invoice members plus Cobros but derives from FacturaRespuestaType. The two
    ''' hierarchies share no base, so converting between them means copying member by member,
    ''' Specified flags included.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class FacturaRespuestaExpedidaType
        Inherits FacturaRespuestaType
        
        ''' <summary>
        ''' Property list, wrapped in DatosInmueble with DetalleInmueble items, the same as on the
        ''' submission side.
        ''' </summary>
        Private datosInmuebleField() As DatosInmuebleType
        
        ''' <summary>
        ''' Amount text, copied unchanged.
        ''' </summary>
        Private importeTransmisionInmueblesSujetoAIVAField As String
        
        ''' <summary>
        ''' Value gated by the flag below; after a read, check the flag before trusting it.
        ''' </summary>
        Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType
        
        ''' <summary>
        ''' True after deserialization only when the element was present in the response.
        ''' </summary>
        Private emitidaPorTercerosODestinatarioFieldSpecified As Boolean
        
        ''' <summary>
        ''' Gas-market member with its own flag, independent of the one above.
        ''' </summary>
        Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField As EmitidaPorTercerosType
        
        ''' <summary>
        ''' Presence flag for the gas-market member.
        ''' </summary>
        Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified As Boolean
        
        ''' <summary>
        ''' VariosDestinatarios value; meaningful only when its flag is True.
        ''' </summary>
        Private variosDestinatariosField As VariosDestinatariosType
        
        ''' <summary>
        ''' Presence flag for VariosDestinatarios.
        ''' </summary>
        Private variosDestinatariosFieldSpecified As Boolean
        
        ''' <summary>
        ''' Cupon value; meaningful only when its flag is True.
        ''' </summary>
        Private cuponField As CuponType
        
        ''' <summary>
        ''' Presence flag for Cupon.
        ''' </summary>
        Private cuponFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing field for the dotted-name member.
        ''' </summary>
        Private facturaSinIdentifDestinatarioAritculo61dField As CompletaSinDestinatarioType
        
        ''' <summary>
        ''' Presence flag for the dotted-name member.
        ''' </summary>
        Private facturaSinIdentifDestinatarioAritculo61dFieldSpecified As Boolean
        
        ''' <summary>
        ''' Counterparty; written whenever not Nothing.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Uses its own wrapper class rather than FacturaExpedidaTypeTipoDesglose. A wrapper from a
        ''' submitted invoice cannot be reused here directly, though the Item inside it can.
        ''' </summary>
        Private tipoDesgloseField As FacturaRespuestaExpedidaTypeTipoDesglose
        
        ''' <summary>
        ''' Cobros list typed FacturaARType; this is the one member the submission-side class lacks.
        ''' </summary>
        Private cobrosField As FacturaARType
        
        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleInmueble", IsNullable:=false)>  _
        Public Property DatosInmueble() As DatosInmuebleType()
            Get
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
        
        ''' <summary>
        ''' Member name ending in Specified; the serializer pairs it with the gas-market member
        ''' above by name. The underscore only continues the declaration onto the next line.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified() _
                    As Boolean
            Get
                Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified
            End Get
            Set
                Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified = value
            End Set
        End Property
        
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
        ''' The same dotted XML name as on FacturaExpedidaType. Change both strings together if the
        ''' schema's element name ever differs.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("FacturaSinIdentifDestinatarioAritculo6.1.d")>  _
        Public Property FacturaSinIdentifDestinatarioAritculo61d() As CompletaSinDestinatarioType
            Get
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
        
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        Public Property TipoDesglose() As FacturaRespuestaExpedidaTypeTipoDesglose
            Get
                Return Me.tipoDesgloseField
            End Get
            Set
                Me.tipoDesgloseField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Present only on this response type. A Nothing value yields no Cobros element.
        ''' </summary>
        Public Property Cobros() As FacturaARType
            Get
                Return Me.cobrosField
            End Get
            Set
                Me.cobrosField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Anonymous wrapper for the response breakdown, with the same two-way choice as
    ''' FacturaExpedidaTypeTipoDesglose.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class FacturaRespuestaExpedidaTypeTipoDesglose
        
        ''' <summary>
        ''' An Object slot, so the stored class must be checked at run time.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' Same mapping as on the submission side: TipoSinDesgloseType to DesgloseFactura,
        ''' TipoConDesgloseType to DesgloseTipoOperacion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("DesgloseFactura", GetType(TipoSinDesgloseType)),  _
         System.Xml.Serialization.XmlElementAttribute("DesgloseTipoOperacion", GetType(TipoConDesgloseType))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
    End Class

''' <summary>
''' Response record of an invoice reported by a client. It carries breakdown, registration date and
''' Pagos, but not the Contraparte and CuotaDeducible that FacturaRespuestaRecibidaType adds.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
Public Class FacturaRespuestaInformadaClienteType
    Inherits FacturaRespuestaType
    
    ''' <summary>
    ''' Breakdown uses DesgloseFacturaRecibidasType, the same class as the received-invoice types.
    ''' </summary>
    Private desgloseFacturaField As DesgloseFacturaRecibidasType
    
    ''' <summary>
    ''' Registration date text, unchanged from the XML.
    ''' </summary>
    Private fechaRegContableField As String
    
    ''' <summary>
    ''' Payments list; Nothing when the response holds no Pagos element.
    ''' </summary>
    Private pagosField As FacturaARType
    
    Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
        Get
            Return Me.desgloseFacturaField
        End Get
        Set
            Me.desgloseFacturaField = value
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
    
    Public Property Pagos() As FacturaARType
        Get
            Return Me.pagosField
        End Get
        Set
            Me.pagosField = value
        End Set
    End Property
End Class

''' <summary>
''' Received-invoice response: the FacturaRecibidaType members plus Pagos, derived from
''' FacturaRespuestaType instead of FacturaType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
Public Class FacturaRespuestaRecibidaType
    Inherits FacturaRespuestaType
    
    ''' <summary>
    ''' Breakdown object, shared in class with the submission side, so an instance can be assigned
    ''' across the two sides.
    ''' </summary>
    Private desgloseFacturaField As DesgloseFacturaRecibidasType
    
    ''' <summary>
    ''' Counterparty identity as returned.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Registration date text.
    ''' </summary>
    Private fechaRegContableField As String
    
    ''' <summary>
    ''' Deductible quota text, not checked against the breakdown.
    ''' </summary>
    Private cuotaDeducibleField As String
    
    ''' <summary>
    ''' Payments attached to the invoice in the response.
    ''' </summary>
    Private pagosField As FacturaARType
    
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
    
    Public Property Pagos() As FacturaARType
        Get
            Return Me.pagosField
        End Get
        Set
            Me.pagosField = value
        End Set
    End Property
End Class

''' <summary>
''' Base of the invoice response records. The four XmlInclude attributes let a member declared as
''' FacturaRespuestaType be read back as any of those subclasses, chosen by the xsi:type attribute.
''' A new subclass must be added here, or the serializer refuses it when it meets it through this
''' base.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaInformadaProveedorType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaInformadaClienteType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaRecibidaType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaExpedidaType))>  _
Public Class FacturaRespuestaType
    
    ''' <summary>
    ''' Invoice kind; it has no Specified companion, so no flag decides its presence.
    ''' </summary>
    Private tipoFacturaField As ClaveTipoFacturaType
    
    ''' <summary>
    ''' Rectification kind, written only when TipoRectificativaSpecified is True.
    ''' </summary>
    Private tipoRectificativaField As ClaveTipoRectificativaType
    
    ''' <summary>
    ''' False by default. A response without the TipoRectificativa element leaves it False and the
    ''' value at its default.
    ''' </summary>
    Private tipoRectificativaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Grouped invoices, wrapped as FacturasAgrupadas with one IDFacturaAgrupada per entry.
    ''' </summary>
    Private facturasAgrupadasField() As IDFacturaARType
    
    ''' <summary>
    ''' Rectified invoices, wrapped as FacturasRectificadas with IDFacturaRectificada entries.
    ''' </summary>
    Private facturasRectificadasField() As IDFacturaARType
    
    ''' <summary>
    ''' Rectification amounts as a three-string object.
    ''' </summary>
    Private importeRectificacionField As DesgloseRectificacionType
    
    ''' <summary>
    ''' Operation date as text.
    ''' </summary>
    Private fechaOperacionField As String
    
    ''' <summary>
    ''' Main regime or significance key, with no flag.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaField As IdOperacionesTrascendenciaTributariaType
    
    ''' <summary>
    ''' First additional key; gated by the flag that follows.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaAdicional1Field As IdOperacionesTrascendenciaTributariaType
    
    ''' <summary>
    ''' Presence flag for the first additional key.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified As Boolean
    
    ''' <summary>
    ''' Second additional key, gated independently of the first. Setting only this one is not
    ''' prevented.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaAdicional2Field As IdOperacionesTrascendenciaTributariaType
    
    ''' <summary>
    ''' Presence flag for the second additional key.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified As Boolean
    
    ''' <summary>
    ''' Registration number text, optional.
    ''' </summary>
    Private numRegistroAcuerdoFacturacionField As String
    
    ''' <summary>
    ''' Invoice total as text; not compared with any breakdown here.
    ''' </summary>
    Private importeTotalField As String
    
    ''' <summary>
    ''' Base-at-cost amount as text.
    ''' </summary>
    Private baseImponibleACosteField As String
    
    ''' <summary>
    ''' Free-text description, passed through without trimming.
    ''' </summary>
    Private descripcionOperacionField As String
    
    ''' <summary>
    ''' External reference text supplied by the sender.
    ''' </summary>
    Private refExternaField As String
    
    ''' <summary>
    ''' Value of the member with the dotted XML name; see its attribute.
    ''' </summary>
    Private facturaSimplificadaArticulos72_73Field As SimplificadaCualificadaType
    
    ''' <summary>
    ''' Presence flag for that member.
    ''' </summary>
    Private facturaSimplificadaArticulos72_73FieldSpecified As Boolean
    
    ''' <summary>
    ''' Succeeded entity identity, optional.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    ''' <summary>
    ''' Gated by the flag below.
    ''' </summary>
    Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType
    
    ''' <summary>
    ''' Presence flag for RegPrevioGGEEoREDEMEoCompetencia.
    ''' </summary>
    Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Gated by MacrodatoSpecified.
    ''' </summary>
    Private macrodatoField As MacrodatoType
    
    ''' <summary>
    ''' Presence flag for Macrodato.
    ''' </summary>
    Private macrodatoFieldSpecified As Boolean
    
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
    ''' Two entries give a FacturasAgrupadas element holding two IDFacturaAgrupada elements, each
    ''' with a series-number and an issue date. IsNullable:=False means no xsi:nil marker is written
    ''' for entries.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaAgrupada", IsNullable:=false)>  _
    Public Property FacturasAgrupadas() As IDFacturaARType()
        Get
            Return Me.facturasAgrupadasField
        End Get
        Set
            Me.facturasAgrupadasField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same wrapping scheme, with entries named IDFacturaRectificada.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaRectificada", IsNullable:=false)>  _
    Public Property FacturasRectificadas() As IDFacturaARType()
        Get
            Return Me.facturasRectificadasField
        End Get
        Set
            Me.facturasRectificadasField = value
        End Set
    End Property
    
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
    
    Public Property NumRegistroAcuerdoFacturacion() As String
        Get
            Return Me.numRegistroAcuerdoFacturacionField
        End Get
        Set
            Me.numRegistroAcuerdoFacturacionField = value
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
    ''' Dotted element name held only in this attribute. The property name can change freely, but
    ''' this string must match the schema.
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
    
    Public Property Macrodato() As MacrodatoType
        Get
            Return Me.macrodatoField
        End Get
        Set
            Me.macrodatoField = value
        End Set
    End Property
    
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

    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRecibidaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaExpedidaType)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class FacturaType
        
        ''' <summary>
        ''' Base of the submitted invoice records, in the SuministroInformacion namespace. Its
        ''' XmlInclude of FacturaRecibidaType and FacturaExpedidaType lets either stand in for it.
        ''' Its members mirror FacturaRespuestaType one for one, but the classes are unrelated, so a
        ''' change to one is not reflected in the other.
        ''' </summary>
        Private tipoFacturaField As ClaveTipoFacturaType
        
        ''' <summary>
        ''' Rectification kind; only written when TipoRectificativaSpecified is True.
        ''' </summary>
        Private tipoRectificativaField As ClaveTipoRectificativaType
        
        ''' <summary>
        ''' Must be set True by the caller for TipoRectificativa to appear in the XML.
        ''' </summary>
        Private tipoRectificativaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Grouped-invoice identifiers; Nothing omits the FacturasAgrupadas wrapper.
        ''' </summary>
        Private facturasAgrupadasField() As IDFacturaARType
        
        ''' <summary>
        ''' Rectified-invoice identifiers; Nothing omits the FacturasRectificadas wrapper.
        ''' </summary>
        Private facturasRectificadasField() As IDFacturaARType
        
        ''' <summary>
        ''' Rectification amounts, meaningful alongside the rectified list but not tied to it by any
        ''' check.
        ''' </summary>
        Private importeRectificacionField As DesgloseRectificacionType
        
        ''' <summary>
        ''' Operation date text.
        ''' </summary>
        Private fechaOperacionField As String
        
        ''' <summary>
        ''' Main key, always eligible for writing.
        ''' </summary>
        Private claveRegimenEspecialOTrascendenciaField As IdOperacionesTrascendenciaTributariaType
        
        ''' <summary>
        ''' First additional key, needs its flag.
        ''' </summary>
        Private claveRegimenEspecialOTrascendenciaAdicional1Field As IdOperacionesTrascendenciaTributariaType
        
        ''' <summary>
        ''' Flag for the first additional key.
        ''' </summary>
        Private claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified As Boolean
        
        ''' <summary>
        ''' Second additional key, needs its own flag.
        ''' </summary>
        Private claveRegimenEspecialOTrascendenciaAdicional2Field As IdOperacionesTrascendenciaTributariaType
        
        ''' <summary>
        ''' Flag for the second additional key.
        ''' </summary>
        Private claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified As Boolean
        
        ''' <summary>
        ''' Optional registration number text.
        ''' </summary>
        Private numRegistroAcuerdoFacturacionField As String
        
        ''' <summary>
        ''' Total as text, written exactly as assigned.
        ''' </summary>
        Private importeTotalField As String
        
        ''' <summary>
        ''' Base-at-cost text.
        ''' </summary>
        Private baseImponibleACosteField As String
        
        ''' <summary>
        ''' Description text.
        ''' </summary>
        Private descripcionOperacionField As String
        
        ''' <summary>
        ''' External reference text; it appears again in several response records below.
        ''' </summary>
        Private refExternaField As String
        
        ''' <summary>
        ''' Value for the dotted-name member.
        ''' </summary>
        Private facturaSimplificadaArticulos72_73Field As SimplificadaCualificadaType
        
        ''' <summary>
        ''' Its presence flag.
        ''' </summary>
        Private facturaSimplificadaArticulos72_73FieldSpecified As Boolean
        
        ''' <summary>
        ''' Succeeded-entity identity.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
        
        ''' <summary>
        ''' Value gated by the next flag.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType
        
        ''' <summary>
        ''' Presence flag for RegPrevioGGEEoREDEMEoCompetencia.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Value gated by MacrodatoSpecified.
        ''' </summary>
        Private macrodatoField As MacrodatoType
        
        ''' <summary>
        ''' Presence flag for Macrodato.
        ''' </summary>
        Private macrodatoFieldSpecified As Boolean
        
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
        ''' Wrapper FacturasAgrupadas, entries IDFacturaAgrupada; an empty array still writes an
        ''' empty wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaAgrupada", IsNullable:=false)>  _
        Public Property FacturasAgrupadas() As IDFacturaARType()
            Get
                Return Me.facturasAgrupadasField
            End Get
            Set
                Me.facturasAgrupadasField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Wrapper FacturasRectificadas, entries IDFacturaRectificada.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaRectificada", IsNullable:=false)>  _
        Public Property FacturasRectificadas() As IDFacturaARType()
            Get
                Return Me.facturasRectificadasField
            End Get
            Set
                Me.facturasRectificadasField = value
            End Set
        End Property
        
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
        
        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set
                Me.numRegistroAcuerdoFacturacionField = value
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
        ''' Dotted element name; keep this string in step with the identical one on
        ''' FacturaRespuestaType.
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
        
        Public Property Macrodato() As MacrodatoType
            Get
                Return Me.macrodatoField
            End Get
            Set
                Me.macrodatoField = value
            End Set
        End Property
        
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
''' Invoice identifier holding only a series-number and a date. It is the entry type of the grouped
''' and rectified lists in both invoice bases.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Public Class IDFacturaARType
    
    ''' <summary>
    ''' Series-number text.
    ''' </summary>
    Private numSerieFacturaEmisorField As String
    
    ''' <summary>
    ''' Issue date text; together with the series-number it forms the identifier.
    ''' </summary>
    Private fechaExpedicionFacturaEmisorField As String
    
    Public Property NumSerieFacturaEmisor() As String
        Get
            Return Me.numSerieFacturaEmisorField
        End Get
        Set
            Me.numSerieFacturaEmisorField = value
        End Set
    End Property
    
    Public Property FechaExpedicionFacturaEmisor() As String
        Get
            Return Me.fechaExpedicionFacturaEmisorField
        End Get
        Set
            Me.fechaExpedicionFacturaEmisorField = value
        End Set
    End Property
End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRConsultaAgenciasViajesType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' The travel-agency query adds one FiltroConsulta member to ConsultaInformacion. The
        ''' LRConsulta classes that follow differ only in the filter class this member holds.
        ''' </summary>
        Private filtroConsultaField As LRFiltroAgenciasViajesType
        
        Public Property FiltroConsulta() As LRFiltroAgenciasViajesType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRConsultaBienesInversionType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Capital-goods query filter.
        ''' </summary>
        Private filtroConsultaField As LRFiltroBienInversionType
        
        Public Property FiltroConsulta() As LRFiltroBienInversionType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRConsultaCobrosMetalicoType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Cash-collection query filter.
        ''' </summary>
        Private filtroConsultaField As LRFiltroCobrosMetalicoType
        
        Public Property FiltroConsulta() As LRFiltroCobrosMetalicoType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRConsultaDetOperIntracomunitariasType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Intra-community operations query filter.
        ''' </summary>
        Private filtroConsultaField As LRFiltroDetOperIntracomunitariasType
        
        Public Property FiltroConsulta() As LRFiltroDetOperIntracomunitariasType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRConsultaEmitidasType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Issued-invoice query filter.
        ''' </summary>
        Private filtroConsultaField As LRFiltroEmitidasType
        
        Public Property FiltroConsulta() As LRFiltroEmitidasType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRConsultaLROperacionesSegurosType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Insurance-operations query filter; its class appears below with its own paging key.
        ''' </summary>
        Private filtroConsultaField As LRFiltroOperacionesSegurosType
        
        Public Property FiltroConsulta() As LRFiltroOperacionesSegurosType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRConsultaRecibidasType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Received-invoice query filter.
        ''' </summary>
        Private filtroConsultaField As LRFiltroRecibidasType
        
        Public Property FiltroConsulta() As LRFiltroRecibidasType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroAgenciasViajesType
        Inherits RegistroAlvirio
        
        ''' <summary>
        ''' LRFiltroAgenciasViajesType inherits RegistroAlvirio, so the filter also serializes
        ''' PeriodoLiquidacion, ahead of these members. The counterparty here is
        ''' ContraparteConsultaType, the name plus NIF-or-IDOtro choice.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType
        
        ''' <summary>
        ''' Range of submission dates as two strings; nothing checks their order.
        ''' </summary>
        Private fechaPresentacionField As RangoFechaPresentacionType
        
        ''' <summary>
        ''' Modified-record selector, written only when RegistroModificadoSpecified is True.
        ''' </summary>
        Private registroModificadoField As FacturaModificadaType
        
        ''' <summary>
        ''' Presence flag for RegistroModificado; False leaves the criterion out of the filter.
        ''' </summary>
        Private registroModificadoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Paging key specific to this filter.
        ''' </summary>
        Private clavePaginacionField As LRFiltroAgenciasViajesTypeClavePaginacion
        
        Public Property Contraparte() As ContraparteConsultaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property
        
        Public Property RegistroModificado() As FacturaModificadaType
            Get
                Return Me.registroModificadoField
            End Get
            Set
                Me.registroModificadoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RegistroModificadoSpecified() As Boolean
            Get
                Return Me.registroModificadoFieldSpecified
            End Get
            Set
                Me.registroModificadoFieldSpecified = value
            End Set
        End Property
        
        Public Property ClavePaginacion() As LRFiltroAgenciasViajesTypeClavePaginacion
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroOperacionesSegurosType
        Inherits RegistroAlvirio
        
        ''' <summary>
        ''' Insurance-operations filter, also derived from RegistroAlvirio, so it carries the
        ''' settlement period too.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType
        
        ''' <summary>
        ''' Operation key, gated by the flag below.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType
        
        ''' <summary>
        ''' When False, ClaveOperacion is not written and does not restrict the query.
        ''' </summary>
        Private claveOperacionFieldSpecified As Boolean
        
        ''' <summary>
        ''' Submission-date range.
        ''' </summary>
        Private fechaPresentacionField As RangoFechaPresentacionType
        
        ''' <summary>
        ''' Modified-operation selector, gated by its flag.
        ''' </summary>
        Private operacionModificadaField As FacturaModificadaType
        
        ''' <summary>
        ''' Presence flag for OperacionModificada.
        ''' </summary>
        Private operacionModificadaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Paging key with counterparty and operation key.
        ''' </summary>
        Private clavePaginacionField As LRFiltroOperacionesSegurosTypeClavePaginacion
        
        Public Property Contraparte() As ContraparteConsultaType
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
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClaveOperacionSpecified() As Boolean
            Get
                Return Me.claveOperacionFieldSpecified
            End Get
            Set
                Me.claveOperacionFieldSpecified = value
            End Set
        End Property
        
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property
        
        Public Property OperacionModificada() As FacturaModificadaType
            Get
                Return Me.operacionModificadaField
            End Get
            Set
                Me.operacionModificadaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OperacionModificadaSpecified() As Boolean
            Get
                Return Me.operacionModificadaFieldSpecified
            End Get
            Set
                Me.operacionModificadaFieldSpecified = value
            End Set
        End Property
        
        Public Property ClavePaginacion() As LRFiltroOperacionesSegurosTypeClavePaginacion
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroOperacionesSegurosTypeClavePaginacion
        
        ''' <summary>
        ''' The key's counterparty uses the full PersonaFisicaJuridicaType, not the lighter
        ''' ContraparteConsultaType the filter itself uses.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Unlike the filter's ClaveOperacion, this one has no Specified companion, so no flag
        ''' suppresses it.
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
''' Party identity with a name, an optional representative NIF and a choice between NIF and IDOtro.
''' Many records in this namespace use it as Contraparte.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Public Class PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Name text, unchecked.
    ''' </summary>
    Private nombreRazonField As String
    
    ''' <summary>
    ''' Representative NIF text; Nothing omits the element.
    ''' </summary>
    Private nIFRepresentanteField As String
    
    ''' <summary>
    ''' Holds the NIF string or an IDOtroType, never both.
    ''' </summary>
    Private itemField As Object
    
    Public Property NombreRazon() As String
        Get
            Return Me.nombreRazonField
        End Get
        Set
            Me.nombreRazonField = value
        End Set
    End Property
    
    Public Property NIFRepresentante() As String
        Get
            Return Me.nIFRepresentanteField
        End Get
        Set
            Me.nIFRepresentanteField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning a String yields a NIF element and an IDOtroType yields IDOtro. After a read, test
    ''' the runtime type before casting.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
     System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class RangoFechaPresentacionType
        
        ''' <summary>
        ''' Submission-date range. Desde and Hasta are independent strings, and nothing ensures
        ''' Desde comes before Hasta.
        ''' </summary>
        Private desdeField As String
        
        ''' <summary>
        ''' End of the range, as text.
        ''' </summary>
        Private hastaField As String
        
        Public Property Desde() As String
            Get
                Return Me.desdeField
            End Get
            Set
                Me.desdeField = value
            End Set
        End Property
        
        Public Property Hasta() As String
            Get
                Return Me.hastaField
            End Get
            Set
                Me.hastaField = value
            End Set
        End Property
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Public Class RangoFechaType
    
    ''' <summary>
    ''' Same shape as RangoFechaPresentacionType but a separate class, so neither can stand in for
    ''' the other.
    ''' </summary>
    Private desdeField As String
    
    ''' <summary>
    ''' End of the range, as text.
    ''' </summary>
    Private hastaField As String
    
    Public Property Desde() As String
        Get
            Return Me.desdeField
        End Get
        Set
            Me.desdeField = value
        End Set
    End Property
    
    Public Property Hasta() As String
        Get
            Return Me.hastaField
        End Get
        Set
            Me.hastaField = value
        End Set
    End Property
End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroOperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroDetOperIntracomunitariasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroBienInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroEmitidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaOperacionIntracomunitariaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LROperacionIntracomunitariaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaRegistroLROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFacturasRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaExpedidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRfacturasEmitidasType))>  _
    Partial Public Class RegistroAlvirio
        
        ''' <summary>
        ''' RegistroAlvirio holds the settlement period inherited by every class its XmlInclude list
        ''' names. A derived type must appear in that list, or XmlSerializer rejects it when it
        ''' meets it through a RegistroAlvirio-typed member.
        ''' </summary>
        Private periodoLiquidacionField As RegistroAlvirioPeriodoLiquidacion
        
        ''' <summary>
        ''' Pass-through to the period object; Nothing leaves the PeriodoLiquidacion element out.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RegistroAlvirioPeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set
                Me.periodoLiquidacionField = value
            End Set
        End Property
    End Class

    Partial Class RegistroAlvirioImputacion
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasAgrupadasProveedorType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasProveedorType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasAgrupadasClienteType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasClienteType))>  _
    Partial Public Class RegistroAlvirioImputacion

        ''' <summary>
        ''' This attributed declaration and the empty Partial Class above merge into one class, so
        ''' attributes, access and members all come from here. Its XmlInclude names four filter
        ''' types that can stand in for it.
        ''' </summary>
        Private periodoImputacionField As RegistroAlvirioImputacionPeriodoImputacion

        ''' <summary>
        ''' The imputation period object, parallel to RegistroAlvirio's settlement period.
        ''' </summary>
        Public Property PeriodoImputacion() As RegistroAlvirioImputacionPeriodoImputacion
            Get
                Return Me.periodoImputacionField
            End Get
            Set
                Me.periodoImputacionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class RegistroAlvirioImputacionPeriodoImputacion

        ''' <summary>
        ''' Year as text, not a number, so leading zeros or other text pass unchanged.
        ''' </summary>
        Private ejercicioImputacionField As String

        ''' <summary>
        ''' Period code with no presence flag.
        ''' </summary>
        Private periodoImputacionField As TipoPeriodoType

        Public Property EjercicioImputacion() As String
            Get
                Return Me.ejercicioImputacionField
            End Get
            Set
                Me.ejercicioImputacionField = value
            End Set
        End Property

        Public Property PeriodoImputacion() As TipoPeriodoType
            Get
                Return Me.periodoImputacionField
            End Get
            Set
                Me.periodoImputacionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class RegistroAlvirioPeriodoLiquidacion
        
        ''' <summary>
        ''' Settlement year as text.
        ''' </summary>
        Private ejercicioField As String
        
        ''' <summary>
        ''' Settlement period code.
        ''' </summary>
        Private periodoField As TipoPeriodoType
        
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property
        
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
    End Class

''' <summary>
''' Outcome of one travel-agency cancellation, in the RespuestaSuministro namespace. It holds the
''' period, the counterparty, the record state, the error code and text, and a CSV string.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaAgenciasViajesBajaType
    
    ''' <summary>
    ''' Period of the cancelled record, typed with its own anonymous class.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaAgenciasViajesBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Counterparty of the cancelled record.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Per-record state; pair it with the error code and description to interpret a rejection.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' Error code kept as text, so a code of any length is held without numeric overflow.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    ''' <summary>
    ''' Error description text.
    ''' </summary>
    Private descripcionErrorRegistroField As String
    
    ''' <summary>
    ''' CSV text returned for the record.
    ''' </summary>
    Private cSVField As String
    
    Public Property PeriodoLiquidacion() As RespuestaAgenciasViajesBajaTypePeriodoLiquidacion
        Get
            Return Me.periodoLiquidacionField
        End Get
        Set
            Me.periodoLiquidacionField = value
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
    
    Public Property EstadoRegistro() As EstadoRegistroType
        Get
            Return Me.estadoRegistroField
        End Get
        Set
            Me.estadoRegistroField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType "integer" gives the element the XML integer type while the property stays a String.
    ''' No conversion to a numeric type happens in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property CodigoErrorRegistro() As String
        Get
            Return Me.codigoErrorRegistroField
        End Get
        Set
            Me.codigoErrorRegistroField = value
        End Set
    End Property
    
    Public Property DescripcionErrorRegistro() As String
        Get
            Return Me.descripcionErrorRegistroField
        End Get
        Set
            Me.descripcionErrorRegistroField = value
        End Set
    End Property
    
    Public Property CSV() As String
        Get
            Return Me.cSVField
        End Get
        Set
            Me.cSVField = value
        End Set
    End Property
End Class

''' <summary>
''' Anonymous period type local to the travel-agency cancellation response.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaAgenciasViajesBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Year text.
    ''' </summary>
    Private ejercicioField As String
    
    ''' <summary>
    ''' Period code.
    ''' </summary>
    Private periodoField As TipoPeriodoType
    
    Public Property Ejercicio() As String
        Get
            Return Me.ejercicioField
        End Get
        Set
            Me.ejercicioField = value
        End Set
    End Property
    
    Public Property Periodo() As TipoPeriodoType
        Get
            Return Me.periodoField
        End Get
        Set
            Me.periodoField = value
        End Set
    End Property
End Class

''' <summary>
''' Outcome of one capital-goods cancellation, identified by invoice, goods identifier and external
''' reference.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaBienBajaType
    
    ''' <summary>
    ''' Period, typed with its own anonymous class.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaBienBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Invoice identifier, typed IDFacturaComunitariaType.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Goods identifier text.
    ''' </summary>
    Private identificacionBienField As String
    
    ''' <summary>
    ''' External reference echoed with the outcome.
    ''' </summary>
    Private refExternaField As String
    
    ''' <summary>
    ''' Record state.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' Error code text.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    ''' <summary>
    ''' Error description.
    ''' </summary>
    Private descripcionErrorRegistroField As String
    
    ''' <summary>
    ''' CSV text.
    ''' </summary>
    Private cSVField As String
    
    Public Property PeriodoLiquidacion() As RespuestaBienBajaTypePeriodoLiquidacion
        Get
            Return Me.periodoLiquidacionField
        End Get
        Set
            Me.periodoLiquidacionField = value
        End Set
    End Property
    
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
    
    Public Property RefExterna() As String
        Get
            Return Me.refExternaField
        End Get
        Set
            Me.refExternaField = value
        End Set
    End Property
    
    Public Property EstadoRegistro() As EstadoRegistroType
        Get
            Return Me.estadoRegistroField
        End Get
        Set
            Me.estadoRegistroField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Integer schema type, String storage.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property CodigoErrorRegistro() As String
        Get
            Return Me.codigoErrorRegistroField
        End Get
        Set
            Me.codigoErrorRegistroField = value
        End Set
    End Property
    
    Public Property DescripcionErrorRegistro() As String
        Get
            Return Me.descripcionErrorRegistroField
        End Get
        Set
            Me.descripcionErrorRegistroField = value
        End Set
    End Property
    
    Public Property CSV() As String
        Get
            Return Me.cSVField
        End Get
        Set
            Me.cSVField = value
        End Set
    End Property
End Class

	''' <summary>
	''' Period type with the same two members as the anonymous period classes. It carries no XML
	''' attributes, so its XML name and namespace follow the serializer's defaults.
	''' </summary>
	Public Class RespuestaBienTypePeriodoLiquidacion

		''' <summary>
		''' Year text.
		''' </summary>
		Private ejercicioField As String

		''' <summary>
		''' Period code.
		''' </summary>
		Private periodoField As TipoPeriodoType

		Public Property Ejercicio() As String
			Get
				Return Me.ejercicioField
			End Get
			Set(value As String)
				Me.ejercicioField = value
			End Set
		End Property

		Public Property Periodo() As TipoPeriodoType
			Get
				Return Me.periodoField
			End Get
			Set(value As TipoPeriodoType)
				Me.periodoField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Response envelope with CSV, presentation data, a CabeceraAlvirio header and a send state.
	''' Like CabeceraAlvirio it has no XML attributes, so names and namespace follow the
	''' serializer's defaults.
	''' </summary>
	Public Class RespuestaComunAltaType
		''' <summary>
		''' CSV text for the whole submission.
		''' </summary>
		Private cSVField As String

		''' <summary>
		''' Presentation details.
		''' </summary>
		Private datosPresentacionField As DatosPresentacionType

		''' <summary>
		''' Header object, as described on CabeceraAlvirio.
		''' </summary>
		Private cabeceraField As CabeceraAlvirio

		''' <summary>
		''' Overall send state, distinct from each record's EstadoRegistro.
		''' </summary>
		Private estadoEnvioField As EstadoEnvioType

		''' <summary>
		''' The accessors here omit Me.; the fields are still instance fields, so behaviour matches
		''' the other classes.
		''' </summary>
		Public Property CSV() As String
			Get
				Return cSVField
			End Get
			Set(ByVal value As String)
				cSVField = value
			End Set
		End Property

		Public Property DatosPresentacion() As DatosPresentacionType
			Get
				Return datosPresentacionField
			End Get
			Set(ByVal value As DatosPresentacionType)
				datosPresentacionField = value
			End Set
		End Property

		Public Property Cabecera() As CabeceraAlvirio
			Get
				Return cabeceraField
			End Get
			Set(ByVal value As CabeceraAlvirio)
				cabeceraField = value
			End Set
		End Property

		Public Property EstadoEnvio() As EstadoEnvioType
			Get
				Return estadoEnvioField
			End Get
			Set(ByVal value As EstadoEnvioType)
				estadoEnvioField = value
			End Set
		End Property
	End Class

''' <summary>
''' Outcome of one intra-community cancellation: invoice identifier, external reference, state,
''' error data and CSV.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaComunitariaBajaType
    
    ''' <summary>
    ''' Invoice identifier.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' External reference text.
    ''' </summary>
    Private refExternaField As String
    
    ''' <summary>
    ''' Record state.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' Error code text.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    ''' <summary>
    ''' Error description.
    ''' </summary>
    Private descripcionErrorRegistroField As String
    
    ''' <summary>
    ''' CSV text.
    ''' </summary>
    Private cSVField As String
    
    Public Property IDFactura() As IDFacturaComunitariaType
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
    
    Public Property EstadoRegistro() As EstadoRegistroType
        Get
            Return Me.estadoRegistroField
        End Get
        Set
            Me.estadoRegistroField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Integer schema type, String storage.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property CodigoErrorRegistro() As String
        Get
            Return Me.codigoErrorRegistroField
        End Get
        Set
            Me.codigoErrorRegistroField = value
        End Set
    End Property
    
    Public Property DescripcionErrorRegistro() As String
        Get
            Return Me.descripcionErrorRegistroField
        End Get
        Set
            Me.descripcionErrorRegistroField = value
        End Set
    End Property
    
    Public Property CSV() As String
        Get
            Return Me.cSVField
        End Get
        Set
            Me.cSVField = value
        End Set
    End Property
End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaCobrosType
        Inherits RespuestaConsultaFacturaCobrosType
        
        ''' <summary>
        ''' Records of the cobros query response. XmlElement on the array drops the wrapper, so each
        ''' entry is a RegistroRespuestaConsultaCobros element directly inside the response.
        ''' </summary>
        Private registroRespuestaConsultaCobrosField() As RegistroRespuestaConsultaCobrosType
        
        ''' <summary>
        ''' Paging key held as a Double, a value type that cannot be Nothing, hence the Specified
        ''' flag. Integers above 2^53 do not round-trip: 9007199254740993 comes back as
        ''' 9007199254740992.
        ''' </summary>
        Private clavePaginacionField As Double
        
        ''' <summary>
        ''' True after reading only when the response held a ClavePaginacion element. Check it
        ''' before using the key.
        ''' </summary>
        Private clavePaginacionFieldSpecified As Boolean
        
        ''' <summary>
        ''' Three entries give three sibling RegistroRespuestaConsultaCobros elements; Nothing gives
        ''' none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaCobros")>  _
        Public Property RegistroRespuestaConsultaCobros() As RegistroRespuestaConsultaCobrosType()
            Get
                Return Me.registroRespuestaConsultaCobrosField
            End Get
            Set
                Me.registroRespuestaConsultaCobrosField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads 0 when the element was absent, so 0 alone does not show that a key was returned.
        ''' </summary>
        Public Property ClavePaginacion() As Double
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flag hidden from the XML and paired by name with ClavePaginacion.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClavePaginacionSpecified() As Boolean
            Get
                Return Me.clavePaginacionFieldSpecified
            End Get
            Set
                Me.clavePaginacionFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Base of the cobros response. It holds invoice identifier, paging indicator and result. Its
    ''' XmlInclude lets RespuestaConsultaCobrosType stand in for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaCobrosType))>  _
    Public Class RespuestaConsultaFacturaCobrosType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Issued-invoice identifier the response refers to.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaBCType
        
        ''' <summary>
        ''' Paging indicator; read it together with the derived class's ClavePaginacion.
        ''' </summary>
        Private indicadorPaginacionField As IndicadorPaginacionType
        
        ''' <summary>
        ''' Overall result of the query.
        ''' </summary>
        Private resultadoConsultaField As ResultadoConsultaType
        
        Public Property IDFactura() As IDFacturaExpedidaBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property
        
        Public Property IndicadorPaginacion() As IndicadorPaginacionType
            Get
                Return Me.indicadorPaginacionField
            End Get
            Set
                Me.indicadorPaginacionField = value
            End Set
        End Property
        
        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Base of the payments response, the counterpart of the cobros base, with a received-invoice
    ''' identifier instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaPagosType))>  _
    Public Class RespuestaConsultaFacturaPagosType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Received-invoice identifier, of a type with a name.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType
        
        ''' <summary>
        ''' Paging indicator.
        ''' </summary>
        Private indicadorPaginacionField As IndicadorPaginacionType
        
        ''' <summary>
        ''' Overall result.
        ''' </summary>
        Private resultadoConsultaField As ResultadoConsultaType
        
        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property
        
        Public Property IndicadorPaginacion() As IndicadorPaginacionType
            Get
                Return Me.indicadorPaginacionField
            End Get
            Set
                Me.indicadorPaginacionField = value
            End Set
        End Property
        
        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Additional-properties response, derived from RespuestaConsultaInmueblesType, so it also
    ''' carries IDFactura and ResultadoConsulta.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class RespuestaConsultaInmueblesAdicionalesType
        Inherits RespuestaConsultaInmueblesType
        
        ''' <summary>
        ''' Result records, unwrapped in the XML.
        ''' </summary>
        Private registroRespuestaConsultaInmueblesAdicionalesField() As RegistroRespuestaConsultaInmueblesAdicionalesType
        
        ''' <summary>
        ''' Each entry is a RegistroRespuestaConsultaInmueblesAdicionales element with no container.
        ''' The underscore only continues the type onto the next line.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaInmueblesAdicionales")>  _
        Public Property RegistroRespuestaConsultaInmueblesAdicionales() As _
                    RegistroRespuestaConsultaInmueblesAdicionalesType()
            Get
                Return Me.registroRespuestaConsultaInmueblesAdicionalesField
            End Get
            Set
                Me.registroRespuestaConsultaInmueblesAdicionalesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Base of the property response: invoice identifier and result. XmlInclude lets the
    ''' additional-properties type stand in.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaInmueblesAdicionalesType))>  _
    Public Class RespuestaConsultaInmueblesType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Issued-invoice identifier.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaBCType
        
        ''' <summary>
        ''' Overall result.
        ''' </summary>
        Private resultadoConsultaField As ResultadoConsultaType
        
        Public Property IDFactura() As IDFacturaExpedidaBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property
        
        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRAgenciasViajesType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' Travel-agency records, one unwrapped element each. Period, paging and result come from
        ''' RespuestaConsultaLRFacturasType.
        ''' </summary>
        Private registroRespuestaConsultaLRAgenciasViajesField() As RegistroRespuestaConsultaAgenciasViajesType
        
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRAgenciasViajes")>  _
        Public Property RegistroRespuestaConsultaLRAgenciasViajes() As RegistroRespuestaConsultaAgenciasViajesType()
            Get
                Return Me.registroRespuestaConsultaLRAgenciasViajesField
            End Get
            Set
                Me.registroRespuestaConsultaLRAgenciasViajesField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRBienesInversionType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' Capital-goods records, unwrapped.
        ''' </summary>
        Private registroRespuestaConsultaLRBienesInversionField() As RegistroRespuestaConsultaBienesType
        
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRBienesInversion")>  _
        Public Property RegistroRespuestaConsultaLRBienesInversion() As RegistroRespuestaConsultaBienesType()
            Get
                Return Me.registroRespuestaConsultaLRBienesInversionField
            End Get
            Set
                Me.registroRespuestaConsultaLRBienesInversionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRCobrosMetalicoType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' Cash-collection records, unwrapped.
        ''' </summary>
        Private registroRespuestaConsultaLRCobrosMetalicoField() As RegistroRespuestaConsultaCobrosMetalicoType
        
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRCobrosMetalico")>  _
        Public Property RegistroRespuestaConsultaLRCobrosMetalico() As RegistroRespuestaConsultaCobrosMetalicoType()
            Get
                Return Me.registroRespuestaConsultaLRCobrosMetalicoField
            End Get
            Set
                Me.registroRespuestaConsultaLRCobrosMetalicoField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRDetOperIntracomunitariasType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' Intra-community records, unwrapped.
        ''' </summary>
        Private registroRespuestaConsultaLRDetOperIntracomunitariasField() As RegistroRespuestaConsultaDetOperIntracomunitariasType
        
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRDetOperIntracomunitarias")>  _
        Public Property RegistroRespuestaConsultaLRDetOperIntracomunitarias() As RegistroRespuestaConsultaDetOperIntracomunitariasType()
            Get
                Return Me.registroRespuestaConsultaLRDetOperIntracomunitariasField
            End Get
            Set
                Me.registroRespuestaConsultaLRDetOperIntracomunitariasField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFacturasEmitidasType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' Issued-invoice records, unwrapped.
        ''' </summary>
        Private registroRespuestaConsultaLRFacturasEmitidasField() As RegistroRespuestaConsultaEmitidasType
        
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFacturasEmitidas")>  _
        Public Property RegistroRespuestaConsultaLRFacturasEmitidas() As RegistroRespuestaConsultaEmitidasType()
            Get
                Return Me.registroRespuestaConsultaLRFacturasEmitidasField
            End Get
            Set
                Me.registroRespuestaConsultaLRFacturasEmitidasField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFacturasRecibidasType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' Received-invoice records, unwrapped.
        ''' </summary>
        Private registroRespuestaConsultaLRFacturasRecibidasField() As RegistroRespuestaConsultaRecibidasType
        
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFacturasRecibidas")>  _
        Public Property RegistroRespuestaConsultaLRFacturasRecibidas() As RegistroRespuestaConsultaRecibidasType()
            Get
                Return Me.registroRespuestaConsultaLRFacturasRecibidasField
            End Get
            Set
                Me.registroRespuestaConsultaLRFacturasRecibidasField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRDetOperIntracomunitariasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasEmitidasType))>  _
    Partial Public Class RespuestaConsultaLRFacturasType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Shared base of the book-query responses. It holds period, paging indicator and result,
        ''' and each subclass adds its record array. The seven XmlInclude attributes let any of them
        ''' stand in for this base.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaConsultaLRFacturasTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Paging indicator shared by all book-query responses.
        ''' </summary>
        Private indicadorPaginacionField As IndicadorPaginacionType
        
        ''' <summary>
        ''' Overall query result.
        ''' </summary>
        Private resultadoConsultaField As ResultadoConsultaType
        
        Public Property PeriodoLiquidacion() As RespuestaConsultaLRFacturasTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set
                Me.periodoLiquidacionField = value
            End Set
        End Property
        
        Public Property IndicadorPaginacion() As IndicadorPaginacionType
            Get
                Return Me.indicadorPaginacionField
            End Get
            Set
                Me.indicadorPaginacionField = value
            End Set
        End Property
        
        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFacturasTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Year text of the response period.
        ''' </summary>
        Private ejercicioField As String
        
        ''' <summary>
        ''' Period code.
        ''' </summary>
        Private periodoField As TipoPeriodoType
        
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property
        
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLROperacionesSegurosType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' Insurance-operation records, unwrapped.
        ''' </summary>
        Private registroRespuestaConsultaLROperacionesSegurosField() As RegistroRespuestaConsultaOperacionesSegurosType
        
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLROperacionesSeguros")>  _
        Public Property RegistroRespuestaConsultaLROperacionesSeguros() As RegistroRespuestaConsultaOperacionesSegurosType()
            Get
                Return Me.registroRespuestaConsultaLROperacionesSegurosField
            End Get
            Set
                Me.registroRespuestaConsultaLROperacionesSegurosField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Payments response records plus a Double paging key. It derives from
    ''' RespuestaConsultaFacturaPagosType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class RespuestaConsultaPagosType
        Inherits RespuestaConsultaFacturaPagosType
        
        ''' <summary>
        ''' Records, each a RegistroRespuestaConsultaPagos element without a wrapper.
        ''' </summary>
        Private registroRespuestaConsultaPagosField() As RegistroRespuestaConsultaPagosType
        
        ''' <summary>
        ''' Double paging key; the same precision limit applies as on the cobros response.
        ''' </summary>
        Private clavePaginacionField As Double
        
        ''' <summary>
        ''' Presence flag; check it before trusting ClavePaginacion.
        ''' </summary>
        Private clavePaginacionFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaPagos")>  _
        Public Property RegistroRespuestaConsultaPagos() As RegistroRespuestaConsultaPagosType()
            Get
                Return Me.registroRespuestaConsultaPagosField
            End Get
            Set
                Me.registroRespuestaConsultaPagosField = value
            End Set
        End Property
        
        Public Property ClavePaginacion() As Double
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClavePaginacionSpecified() As Boolean
            Get
                Return Me.clavePaginacionFieldSpecified
            End Get
            Set
                Me.clavePaginacionFieldSpecified = value
            End Set
        End Property
    End Class

''' <summary>
''' Outcome of one cash-collection cancellation: period, counterparty, state, error data and CSV.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaMetalicoBajaType
    
    ''' <summary>
    ''' Period, typed with its own anonymous class.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaMetalicoBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Counterparty.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Record state.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' Error code text.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    ''' <summary>
    ''' Error description.
    ''' </summary>
    Private descripcionErrorRegistroField As String
    
    ''' <summary>
    ''' CSV text.
    ''' </summary>
    Private cSVField As String
    
    Public Property PeriodoLiquidacion() As RespuestaMetalicoBajaTypePeriodoLiquidacion
        Get
            Return Me.periodoLiquidacionField
        End Get
        Set
            Me.periodoLiquidacionField = value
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
    
    Public Property EstadoRegistro() As EstadoRegistroType
        Get
            Return Me.estadoRegistroField
        End Get
        Set
            Me.estadoRegistroField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Integer schema type, String storage.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property CodigoErrorRegistro() As String
        Get
            Return Me.codigoErrorRegistroField
        End Get
        Set
            Me.codigoErrorRegistroField = value
        End Set
    End Property
    
    Public Property DescripcionErrorRegistro() As String
        Get
            Return Me.descripcionErrorRegistroField
        End Get
        Set
            Me.descripcionErrorRegistroField = value
        End Set
    End Property
    
    Public Property CSV() As String
        Get
            Return Me.cSVField
        End Get
        Set
            Me.cSVField = value
        End Set
    End Property
End Class

''' <summary>
''' Anonymous period type of the cash-collection cancellation response.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaMetalicoBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Year text.
    ''' </summary>
    Private ejercicioField As String
    
    ''' <summary>
    ''' Period code.
    ''' </summary>
    Private periodoField As TipoPeriodoType
    
    Public Property Ejercicio() As String
        Get
            Return Me.ejercicioField
        End Get
        Set
            Me.ejercicioField = value
        End Set
    End Property
    
    Public Property Periodo() As TipoPeriodoType
        Get
            Return Me.periodoField
        End Get
        Set
            Me.periodoField = value
        End Set
    End Property
End Class

''' <summary>
''' Outcome of one insurance-operation cancellation. It adds an operation key to the usual period,
''' counterparty, state, error and CSV members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaOperacionesSegurosBajaType
    
    ''' <summary>
    ''' Period, typed with its own anonymous class.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Counterparty.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Operation key, with no presence flag.
    ''' </summary>
    Private claveOperacionField As ClaveOperacionType
    
    ''' <summary>
    ''' Record state.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' Error code text.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    ''' <summary>
    ''' Error description.
    ''' </summary>
    Private descripcionErrorRegistroField As String
    
    ''' <summary>
    ''' CSV text.
    ''' </summary>
    Private cSVField As String
    
    Public Property PeriodoLiquidacion() As RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
        Get
            Return Me.periodoLiquidacionField
        End Get
        Set
            Me.periodoLiquidacionField = value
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
    
    Public Property ClaveOperacion() As ClaveOperacionType
        Get
            Return Me.claveOperacionField
        End Get
        Set
            Me.claveOperacionField = value
        End Set
    End Property
    
    Public Property EstadoRegistro() As EstadoRegistroType
        Get
            Return Me.estadoRegistroField
        End Get
        Set
            Me.estadoRegistroField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Integer schema type, String storage.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property CodigoErrorRegistro() As String
        Get
            Return Me.codigoErrorRegistroField
        End Get
        Set
            Me.codigoErrorRegistroField = value
        End Set
    End Property
    
    Public Property DescripcionErrorRegistro() As String
        Get
            Return Me.descripcionErrorRegistroField
        End Get
        Set
            Me.descripcionErrorRegistroField = value
        End Set
    End Property
    
    Public Property CSV() As String
        Get
            Return Me.cSVField
        End Get
        Set
            Me.cSVField = value
        End Set
    End Property
End Class

''' <summary>
''' Anonymous period type of the insurance cancellation response.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Year text.
    ''' </summary>
    Private ejercicioField As String
    
    ''' <summary>
    ''' Period code.
    ''' </summary>
    Private periodoField As TipoPeriodoType
    
    Public Property Ejercicio() As String
        Get
            Return Me.ejercicioField
        End Get
        Set
            Me.ejercicioField = value
        End Set
    End Property
    
    Public Property Periodo() As TipoPeriodoType
        Get
            Return Me.periodoField
        End Get
        Set
            Me.periodoField = value
        End Set
    End Property
End Class

	''' <summary>
	''' Outcome of one received-invoice record, with the usual state, error and CSV members plus a
	''' duplicate-record part. Like the other unattributed classes here, its XML names follow the
	''' serializer's defaults.
	''' </summary>
	Public Class RespuestaRecibidaType
		''' <summary>
		''' Invoice identifier, typed IDFacturaRecibidaType.
		''' </summary>
		Private iDFacturaField As IDFacturaRecibidaType
		''' <summary>
		''' External reference echoed back.
		''' </summary>
		Private refExternaField As String
		''' <summary>
		''' Record state.
		''' </summary>
		Private estadoRegistroField As EstadoRegistroType
		''' <summary>
		''' Error code text.
		''' </summary>
		Private codigoErrorRegistroField As String
		''' <summary>
		''' Error description.
		''' </summary>
		Private descripcionErrorRegistroField As String
		''' <summary>
		''' CSV text.
		''' </summary>
		Private cSVField As String
		''' <summary>
		''' Duplicate-record details; the only member the other outcome classes here lack.
		''' </summary>
		Private registroDuplicadoField As RegistroDuplicadoType

		Public Property IDFactura() As IDFacturaRecibidaType
			Get
				Return Me.iDFacturaField
			End Get
			Set(value As IDFacturaRecibidaType)
				Me.iDFacturaField = value
			End Set
		End Property

		Public Property RefExterna() As String
			Get
				Return Me.refExternaField
			End Get
			Set(value As String)
				Me.refExternaField = value
			End Set
		End Property

		Public Property EstadoRegistro() As EstadoRegistroType
			Get
				Return estadoRegistroField
			End Get
			Set(ByVal value As EstadoRegistroType)
				estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' The attribute line has no underscore. VB's implicit line continuation after an attribute
		''' still applies it to the property on the next line, giving the integer schema type with
		''' String storage.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
		Public Property CodigoErrorRegistro() As String
			Get
				Return codigoErrorRegistroField
			End Get
			Set(ByVal value As String)
				codigoErrorRegistroField = value
			End Set
		End Property

		Public Property DescripcionErrorRegistro() As String
			Get
				Return descripcionErrorRegistroField
			End Get
			Set(ByVal value As String)
				descripcionErrorRegistroField = value
			End Set
		End Property

		Public Property CSV() As String
			Get
				Return cSVField
			End Get
			Set(ByVal value As String)
				cSVField = value
			End Set
		End Property
		''' <summary>
		''' Pass-through to the duplicate details; it has no presence flag.
		''' </summary>
		Public Property RegistroDuplicado() As RegistroDuplicadoType
			Get
				Return registroDuplicadoField
			End Get
			Set(ByVal value As RegistroDuplicadoType)
				registroDuplicadoField = value
			End Set
		End Property
	End Class

End Namespace
