' Holds the XmlSerializer object model for invoice records and LR query filters in the
' SuministroInformacion and ConsultaLR schemas. FacturaType holds the fields that received and
' issued invoices share, and FacturaRecibidaType and FacturaExpedidaType add their own.
' RegistroAlvirio holds the settlement period and is the base of the LR filter classes; each
' filter pairs search criteria with a ClavePaginacion type. The serializer writes base-class
' members before derived ones, each in declaration order, and takes each element's namespace from
' the class that declares it. An optional member with a companion Specified flag is written only
' while that flag is True, so callers must set both.
Imports System.Security.AccessControl
Imports System.Xml.Serialization
Imports System.Xml
Imports CyriNexClass.alvirioBizkaiaServiceCobroEmitidas

Namespace alvirioBizkaiaServiceCobroEmitidas

'''<comentarios/>
<System.SerializableAttribute(), _
 System.Xml.Serialization.XmlInclude(GetType(FacturaRecibidaType)), _
 System.Xml.Serialization.XmlInclude(GetType(FacturaExpedidaType)), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
Public Class FacturaType

    ''' <summary>
    ''' Base shared by received and issued invoices. Its XmlInclude list lets a member typed as
    ''' FacturaType hold either subclass, which is then tagged with xsi:type. Every member declared
    ''' here is written before any subclass member, so TipoFactura is always the first invoice
    ''' element.
    ''' </summary>
    Private tipoFacturaField As ClaveTipoFacturaType

    ''' <summary>
    ''' Its element is written only while TipoRectificativaSpecified is True, so assigning this
    ''' value alone puts nothing in the XML.
    ''' </summary>
    Private tipoRectificativaField As ClaveTipoRectificativaType

    ''' <summary>
    ''' This follows the XmlSerializer Specified convention. When serializing, False suppresses the
    ''' TipoRectificativa element. When deserializing, the flag becomes True only if the element was
    ''' present; otherwise the field keeps its default and the flag stays False. XmlIgnore keeps the
    ''' flag out of the XML.
    ''' </summary>
    Private tipoRectificativaFieldSpecified As Boolean

    ''' <summary>
    ''' This property has no XmlArray attribute, so the wrapper element takes the property name and
    ''' each entry becomes an IDFacturaAgrupada child. A Nothing array omits the wrapper. An empty
    ''' array writes an empty wrapper.
    ''' </summary>
    Private facturasAgrupadasField() As IDFacturaARType

    ''' <summary>
    ''' Uses the same IDFacturaARType as FacturasAgrupadas, but each entry is written as an
    ''' IDFacturaRectificada child of a FacturasRectificadas wrapper.
    ''' </summary>
    Private facturasRectificadasField() As IDFacturaARType

    ''' <summary>
    ''' Nothing in this class ties this value to TipoFactura, so a caller must fill it for the
    ''' rectifying types that the summary names. When it is Nothing, the element is simply left out.
    ''' </summary>
    Private importeRectificacionField As DesgloseRectificacionType

    ''' <summary>
    ''' Dates and amounts in this model are kept as strings, which the serializer writes verbatim.
    ''' Their text format is therefore entirely the caller's responsibility.
    ''' </summary>
    Private fechaOperacionField As String

    ''' <summary>
    ''' Unlike the two additional keys below, this main key has no Specified flag, so no flag
    ''' controls whether it is written.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaField As IdOperacionesTrascendenciaTributariaType

    Private claveRegimenEspecialOTrascendenciaAdicional1Field As IdOperacionesTrascendenciaTributariaType

    ''' <summary>
    ''' Must be True for ClaveRegimenEspecialOTrascendenciaAdicional1 to appear in the output. It is
    ''' set to True on read only when that element exists.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified As Boolean

    Private claveRegimenEspecialOTrascendenciaAdicional2Field As IdOperacionesTrascendenciaTributariaType

    ''' <summary>
    ''' Gates ClaveRegimenEspecialOTrascendenciaAdicional2 in the same way as the Adicional1 flag.
    ''' The two flags are independent, so the second key can be written without the first.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified As Boolean

    Private numRegistroAcuerdoFacturacionField As String

    ''' <summary>
    ''' This is written exactly as given. For example, a caller that formats 1210.5 under a culture
    ''' with a comma decimal separator sends "1210,50", and the class does not rewrite it.
    ''' </summary>
    Private importeTotalField As String

    ''' <summary>
    ''' This is also a verbatim string, and it is omitted when Nothing, as every string member here
    ''' is.
    ''' </summary>
    Private baseImponibleACosteField As String

    Private descripcionOperacionField As String

    Private refExternaField As String

    ''' <summary>
    ''' The XML element name "FacturaSimplificadaArticulos7.2_7.3" comes from the attribute because
    ''' a VB identifier cannot hold dots. Renaming the property therefore leaves the XML unchanged.
    ''' </summary>
    Private facturaSimplificadaArticulos72_73Field As SimplificadaCualificadaType

    ''' <summary>
    ''' The FacturaSimplificadaArticulos7.2_7.3 element appears only while this is True.
    ''' </summary>
    Private facturaSimplificadaArticulos72_73FieldSpecified As Boolean

    ''' <summary>
    ''' This is a reference-type member with no flag. Leaving it Nothing drops the EntidadSucedida
    ''' element.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

    Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType

    ''' <summary>
    ''' Controls the RegPrevioGGEEoREDEMEoCompetencia element the same way the other Specified flags
    ''' control theirs.
    ''' </summary>
    Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean

    Private macrodatoField As MacrodatoType

    ''' <summary>
    ''' While this is False, Macrodato is not serialized, whatever value it holds.
    ''' </summary>
    Private macrodatoFieldSpecified As Boolean

    '''<comentarios/>
    Public Property TipoFactura() As ClaveTipoFacturaType
        Get
            Return Me.tipoFacturaField
        End Get
        Set(value As ClaveTipoFacturaType)
            ' Setting the type does not touch ImporteRectificacion or the other fields; each
            ' member is independent storage.
            Me.tipoFacturaField = value
        End Set
    End Property

    '''<comentarios/>
    Public Property TipoRectificativa() As ClaveTipoRectificativaType
        Get
            Return Me.tipoRectificativaField
        End Get
        Set(value As ClaveTipoRectificativaType)
            ' Does not raise TipoRectificativaSpecified; callers must set that flag separately for
            ' this value to be sent.
            Me.tipoRectificativaField = value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TipoRectificativaSpecified() As Boolean
        Get
            Return Me.tipoRectificativaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.tipoRectificativaFieldSpecified = value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaAgrupada", IsNullable:=False)> _
    Public Property FacturasAgrupadas() As IDFacturaARType()
        Get
            Return Me.facturasAgrupadasField
        End Get
        Set(value As IDFacturaARType())
            ' Stores the caller's array reference without copying it, so later changes to that
            ' array appear in the next serialization.
            Me.facturasAgrupadasField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaRectificada", IsNullable:=False)> _
    Public Property FacturasRectificadas() As IDFacturaARType()
        Get
            Return Me.facturasRectificadasField
        End Get
        Set(value As IDFacturaARType())
            Me.facturasRectificadasField = Value
        End Set
    End Property

    ''' <summary>
    ''' Este elemento debe utilizarse de forma obligatoria si el tipo de factura fuese R1, R2, R3 o R4.
    ''' </summary>
    Public Property ImporteRectificacion() As DesgloseRectificacionType
        Get
            Return Me.importeRectificacionField
        End Get
        Set(value As DesgloseRectificacionType)
            Me.importeRectificacionField = value
        End Set
    End Property

    '''<comentarios/>
    Public Property FechaOperacion() As String
        Get
            Return Me.fechaOperacionField
        End Get
        Set(value As String)
            Me.fechaOperacionField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property ClaveRegimenEspecialOTrascendencia() As IdOperacionesTrascendenciaTributariaType
        Get
            Return Me.claveRegimenEspecialOTrascendenciaField
        End Get
        Set(value As IdOperacionesTrascendenciaTributariaType)
            Me.claveRegimenEspecialOTrascendenciaField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional1() As IdOperacionesTrascendenciaTributariaType
        Get
            Return Me.claveRegimenEspecialOTrascendenciaAdicional1Field
        End Get
        Set(value As IdOperacionesTrascendenciaTributariaType)
            Me.claveRegimenEspecialOTrascendenciaAdicional1Field = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional1Specified() As Boolean
        Get
            Return Me.claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified
        End Get
        Set(value As Boolean)
            Me.claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional2() As IdOperacionesTrascendenciaTributariaType
        Get
            Return Me.claveRegimenEspecialOTrascendenciaAdicional2Field
        End Get
        Set(value As IdOperacionesTrascendenciaTributariaType)
            Me.claveRegimenEspecialOTrascendenciaAdicional2Field = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional2Specified() As Boolean
        Get
            Return Me.claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified
        End Get
        Set(value As Boolean)
            Me.claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property NumRegistroAcuerdoFacturacion() As String
        Get
            Return Me.numRegistroAcuerdoFacturacionField
        End Get
        Set(value As String)
            Me.numRegistroAcuerdoFacturacionField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property ImporteTotal() As String
        Get
            Return Me.importeTotalField
        End Get
        Set(value As String)
            Me.importeTotalField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property BaseImponibleACoste() As String
        Get
            Return Me.baseImponibleACosteField
        End Get
        Set(value As String)
            Me.baseImponibleACosteField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property DescripcionOperacion() As String
        Get
            Return Me.descripcionOperacionField
        End Get
        Set(value As String)
            Me.descripcionOperacionField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property RefExterna() As String
        Get
            Return Me.refExternaField
        End Get
        Set(value As String)
            Me.refExternaField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlElementAttribute("FacturaSimplificadaArticulos7.2_7.3")> _
    Public Property FacturaSimplificadaArticulos72_73() As SimplificadaCualificadaType
        Get
            Return Me.facturaSimplificadaArticulos72_73Field
        End Get
        Set(value As SimplificadaCualificadaType)
            ' As with the other flagged members, this setter leaves
            ' FacturaSimplificadaArticulos72_73Specified unchanged.
            Me.facturaSimplificadaArticulos72_73Field = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FacturaSimplificadaArticulos72_73Specified() As Boolean
        Get
            Return Me.facturaSimplificadaArticulos72_73FieldSpecified
        End Get
        Set(value As Boolean)
            Me.facturaSimplificadaArticulos72_73FieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
        Get
            Return Me.entidadSucedidaField
        End Get
        Set(value As PersonaFisicaJuridicaUnicaESType)
            Me.entidadSucedidaField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
        Get
            Return Me.regPrevioGGEEoREDEMEoCompetenciaField
        End Get
        Set(value As RegPrevioGGEEoREDEMEoCompetenciaType)
            Me.regPrevioGGEEoREDEMEoCompetenciaField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RegPrevioGGEEoREDEMEoCompetenciaSpecified() As Boolean
        Get
            Return Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Información macro-dato del registro.
    ''' </summary>
    Public Property Macrodato() As MacrodatoType
        Get
            Return Me.macrodatoField
        End Get
        Set(value As MacrodatoType)
            ' Assigning a value here does not set MacrodatoSpecified.
            Me.macrodatoField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property MacrodatoSpecified() As Boolean
        Get
            Return Me.macrodatoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.macrodatoFieldSpecified = Value
        End Set
    End Property

End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
Public Class FacturaRecibidaType
    Inherits FacturaType

    ''' <summary>
    ''' The received-invoice subclass. Its four elements follow all FacturaType elements in this
    ''' order: DesgloseFactura, Contraparte, FechaRegContable, CuotaDeducible.
    ''' </summary>
    Private desgloseFacturaField As DesgloseFacturaRecibidasType

    ''' <summary>
    ''' Contraparte is declared in each subclass rather than in FacturaType, so its position
    ''' differs. Here it comes right after DesgloseFactura; in FacturaExpedidaType it comes just
    ''' before TipoDesglose.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType

    ''' <summary>
    ''' This is a string written verbatim and left out when Nothing, like FechaOperacion in the
    ''' base.
    ''' </summary>
    Private fechaRegContableField As String

    ''' <summary>
    ''' This amount is kept as text; no numeric check or formatting happens here.
    ''' </summary>
    Private cuotaDeducibleField As String

    '''<comentarios/>
    Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
        Get
            Return Me.desgloseFacturaField
        End Get
        Set(value As DesgloseFacturaRecibidasType)
            Me.desgloseFacturaField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As PersonaFisicaJuridicaType)
            Me.contraparteField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property FechaRegContable() As String
        Get
            Return Me.fechaRegContableField
        End Get
        Set(value As String)
            Me.fechaRegContableField = Value
        End Set
    End Property

    ''' <summary>
    ''' Cuota susceptible de ser deducida.
    ''' </summary>
    Public Property CuotaDeducible() As String
        Get
            Return Me.cuotaDeducibleField
        End Get
        Set(value As String)
            Me.cuotaDeducibleField = Value
        End Set
    End Property

End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
Public Class FacturaExpedidaType
    Inherits FacturaType

    ''' <summary>
    ''' The issued-invoice subclass. This array is written as a DatosInmueble wrapper with one
    ''' DetalleInmueble child per entry, and it is omitted when the array is Nothing.
    ''' </summary>
    Private datosInmuebleField() As DatosInmuebleType

    ''' <summary>
    ''' This is free text with no link to DatosInmueble; the class does not compare the two.
    ''' </summary>
    Private importeTransmisionInmueblesSujetoAIVAField As String

    Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType

    ''' <summary>
    ''' The EmitidaPorTercerosODestinatario element is written only while this flag is True.
    ''' </summary>
    Private emitidaPorTercerosODestinatarioFieldSpecified As Boolean

    ''' <summary>
    ''' Shares EmitidaPorTercerosType with EmitidaPorTercerosODestinatario, but it is serialized
    ''' under its own element name with its own flag.
    ''' </summary>
    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField As EmitidaPorTercerosType

    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified As Boolean

    Private variosDestinatariosField As VariosDestinatariosType

    ''' <summary>
    ''' Gates the VariosDestinatarios element.
    ''' </summary>
    Private variosDestinatariosFieldSpecified As Boolean

    Private cuponField As CuponType

    ''' <summary>
    ''' Gates the Cupon element.
    ''' </summary>
    Private cuponFieldSpecified As Boolean

    ''' <summary>
    ''' The XML element name is the attribute text "FacturaSinIdentifDestinatarioAritculo6.1.d",
    ''' kept as it stands. A reader or schema matches that exact spelling, not the property name.
    ''' </summary>
    Private facturaSinIdentifDestinatarioAritculo61dField As CompletaSinDestinatarioType

    ''' <summary>
    ''' Without this flag set to True, the element named by the attribute on
    ''' FacturaSinIdentifDestinatarioAritculo61d is skipped.
    ''' </summary>
    Private facturaSinIdentifDestinatarioAritculo61dFieldSpecified As Boolean

    ''' <summary>
    ''' Declared again here, separately from FacturaRecibidaType, so the two Contraparte properties
    ''' are unrelated members despite the shared name and type.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType

    ''' <summary>
    ''' This is the last element of an issued invoice. Its wrapper holds exactly one of two
    ''' breakdown forms, chosen by the runtime type of Item.
    ''' </summary>
    Private tipoDesgloseField As FacturaExpedidaTypeTipoDesglose

    ''' <summary>
    ''' Detalle de la información de los distintos inmuebles que forman la factura.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("DetalleInmueble", IsNullable:=False)> _
    Public Property DatosInmueble() As DatosInmuebleType()
        Get
            Return Me.datosInmuebleField
        End Get
        Set(value As DatosInmuebleType())
            Me.datosInmuebleField = Value
        End Set
    End Property

    ''' <summary>
    ''' Importe de la entrega del inmueble sujeto a IVA en aquellas facturas con claves 02 y/o 12.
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
    ''' This property has no XmlElement attribute, so its element is named after the property.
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
    ''' XmlIgnore keeps this flag out of the XML while the serializer still reads it to decide
    ''' whether EmitidaPorTercerosODestinatario is written.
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

    ''' <summary>
    ''' This property has no attribute either, so the long property name is the element name as it
    ''' stands.
    ''' </summary>
    Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas() As EmitidaPorTercerosType
        Get
            Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField
        End Get
        Set(value As EmitidaPorTercerosType)
            Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField = Value
        End Set
    End Property

    ''' <summary>
    ''' Paired with FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas. Without it set
    ''' to True, that element is never written.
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

    '''<comentarios/>
    Public Property VariosDestinatarios() As VariosDestinatariosType
        Get
            Return Me.variosDestinatariosField
        End Get
        Set(value As VariosDestinatariosType)
            Me.variosDestinatariosField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property VariosDestinatariosSpecified() As Boolean
        Get
            Return Me.variosDestinatariosFieldSpecified
        End Get
        Set(value As Boolean)
            Me.variosDestinatariosFieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property Cupon() As CuponType
        Get
            Return Me.cuponField
        End Get
        Set(value As CuponType)
            Me.cuponField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CuponSpecified() As Boolean
        Get
            Return Me.cuponFieldSpecified
        End Get
        Set(value As Boolean)
            Me.cuponFieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlElementAttribute("FacturaSinIdentifDestinatarioAritculo6.1.d")> _
    Public Property FacturaSinIdentifDestinatarioAritculo61d() As CompletaSinDestinatarioType
        Get
            Return Me.facturaSinIdentifDestinatarioAritculo61dField
        End Get
        Set(value As CompletaSinDestinatarioType)
            Me.facturaSinIdentifDestinatarioAritculo61dField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FacturaSinIdentifDestinatarioAritculo61dSpecified() As Boolean
        Get
            Return Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified
        End Get
        Set(value As Boolean)
            Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As PersonaFisicaJuridicaType)
            Me.contraparteField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property TipoDesglose() As FacturaExpedidaTypeTipoDesglose
        Get
            Return Me.tipoDesgloseField
        End Get
        Set(value As FacturaExpedidaTypeTipoDesglose)
            Me.tipoDesgloseField = Value
        End Set
    End Property

End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
Public Class FacturaExpedidaTypeTipoDesglose

    ''' <summary>
    ''' The two XmlElement attributes make this an XML choice keyed on runtime type. A
    ''' TipoSinDesgloseType instance is written as DesgloseFactura, and a TipoConDesgloseType as
    ''' DesgloseTipoOperacion. Reading maps each element name back to its type. Nothing omits the
    ''' element.
    ''' </summary>
    Private itemField As Object

    '''<comentarios/>
    <System.Xml.Serialization.XmlElementAttribute("DesgloseFactura", GetType(TipoSinDesgloseType)), _
     System.Xml.Serialization.XmlElementAttribute("DesgloseTipoOperacion", GetType(TipoConDesgloseType))> _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set(value As Object)
            ' Any object is accepted here. A type other than the two mapped ones is caught only
            ' when serializing, which then throws InvalidOperationException.
            Me.itemField = value
        End Set
    End Property
End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.Xml.Serialization.XmlInclude(GetType(LRFiltroAgenciasViajesType)), System.Xml.Serialization.XmlInclude(GetType(LRFiltroCobrosMetalicoType)), System.Xml.Serialization.XmlInclude(GetType(LRFiltroOperacionesSegurosType)), System.Xml.Serialization.XmlInclude(GetType(LRFiltroDetOperIntracomunitariasType)), System.Xml.Serialization.XmlInclude(GetType(LRFiltroBienInversionType)), System.Xml.Serialization.XmlInclude(GetType(LRFiltroRecibidasType)), System.Xml.Serialization.XmlInclude(GetType(LRFiltroEmitidasType)), System.Xml.Serialization.XmlInclude(GetType(LRBajaOperacionIntracomunitariaType)), System.Xml.Serialization.XmlInclude(GetType(LROperacionIntracomunitariaType)), System.Xml.Serialization.XmlInclude(GetType(LRBajaRegistroLROperacionesSegurosType)), System.Xml.Serialization.XmlInclude(GetType(LROperacionesSegurosType)), System.Xml.Serialization.XmlInclude(GetType(LRBajaCobrosMetalicoType)), System.Xml.Serialization.XmlInclude(GetType(LRCobrosMetalicoType)), System.Xml.Serialization.XmlInclude(GetType(LRBajaAgenciasViajesType)), System.Xml.Serialization.XmlInclude(GetType(LRAgenciasViajesType)), System.Xml.Serialization.XmlInclude(GetType(LRBajaBienesInversionType)), System.Xml.Serialization.XmlInclude(GetType(LRBienesInversionType)), System.Xml.Serialization.XmlInclude(GetType(LRBajaRecibidasType)), System.Xml.Serialization.XmlInclude(GetType(LRFacturasRecibidasType)), System.Xml.Serialization.XmlInclude(GetType(LRBajaExpedidasType)), System.Xml.Serialization.XmlInclude(GetType(LRfacturasEmitidasType))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
Public Class RegistroAlvirio

    ''' <summary>
    ''' Base of every LR query filter, and it lives in the SuministroInformacion namespace, not
    ''' ConsultaLR. The serializer gives each element the namespace of the type that declares the
    ''' member. So PeriodoLiquidacion stays in the SuministroInformacion namespace even inside a
    ''' ConsultaLR filter, and it is written before any member of the derived filter. The XmlInclude
    ''' list on this class lets a serializer built for RegistroAlvirio, or for a member typed as
    ''' RegistroAlvirio, accept each listed subclass and tag it with xsi:type. A subclass missing from
    ''' that list makes serialization throw InvalidOperationException.
    ''' </summary>
    Private periodoLiquidacionField As RegistroAlvirioPeriodoLiquidacion

    '''<comentarios/>
    Public Property PeriodoLiquidacion() As RegistroAlvirioPeriodoLiquidacion
        Get
            ' Because RegistroAlvirio declares it, this element precedes every filter-specific
            ' element in each LR filter class.
            Return Me.periodoLiquidacionField
        End Get
        Set(value As RegistroAlvirioPeriodoLiquidacion)
            Me.periodoLiquidacionField = Value
        End Set
    End Property
End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
Public Class RegistroAlvirioPeriodoLiquidacion

    ''' <summary>
    ''' The year is kept as a string and written verbatim.
    ''' </summary>
    Private ejercicioField As String

    ''' <summary>
    ''' The period is written as a child of the PeriodoLiquidacion element, after Ejercicio.
    ''' </summary>
    Private periodoField As TipoPeriodoType

    '''<comentarios/>
    Public Property Ejercicio() As String
        Get
            Return Me.ejercicioField
        End Get
        Set(value As String)
            Me.ejercicioField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property Periodo() As TipoPeriodoType
        Get
            Return Me.periodoField
        End Get
        Set(value As TipoPeriodoType)
            Me.periodoField = Value
        End Set
    End Property
End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
Public Class LRFiltroAgenciasViajesType
    Inherits RegistroAlvirio

    ''' <summary>
    ''' An LR filter. After the inherited PeriodoLiquidacion it writes Contraparte,
    ''' FechaPresentacion, RegistroModificado and ClavePaginacion, in the ConsultaLR namespace. Any
    ''' criterion left Nothing, or unflagged, is left out of the query.
    ''' </summary>
    Private contraparteField As ContraparteConsultaType

    ''' <summary>
    ''' The submission date range. Its content is defined by RangoFechaPresentacionType.
    ''' </summary>
    Private fechaPresentacionField As RangoFechaPresentacionType

    Private registroModificadoField As FacturaModificadaType

    ''' <summary>
    ''' While this is False, RegistroModificado is not sent, so the filter places no condition on
    ''' it.
    ''' </summary>
    Private registroModificadoFieldSpecified As Boolean

    ''' <summary>
    ''' This pagination key has its own nested type; see LRFiltroAgenciasViajesTypeClavePaginacion.
    ''' </summary>
    Private clavePaginacionField As LRFiltroAgenciasViajesTypeClavePaginacion

    '''<comentarios/>
    Public Property Contraparte() As ContraparteConsultaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As ContraparteConsultaType)
            Me.contraparteField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set(value As RangoFechaPresentacionType)
            Me.fechaPresentacionField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property RegistroModificado() As FacturaModificadaType
        Get
            Return Me.registroModificadoField
        End Get
        Set(value As FacturaModificadaType)
            Me.registroModificadoField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RegistroModificadoSpecified() As Boolean
        Get
            Return Me.registroModificadoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.registroModificadoFieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property ClavePaginacion() As LRFiltroAgenciasViajesTypeClavePaginacion
        Get
            Return Me.clavePaginacionField
        End Get
        Set(value As LRFiltroAgenciasViajesTypeClavePaginacion)
            Me.clavePaginacionField = Value
        End Set
    End Property
End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
Public Class LRFiltroAgenciasViajesTypeClavePaginacion

    ''' <summary>
    ''' This pagination key holds only a counterparty. It is typed PersonaFisicaJuridicaType, not
    ''' the ContraparteConsultaType used by the filter, so the two objects are not interchangeable.
    ''' AnonymousType means the schema has no named type for it, only this element content.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType

    '''<comentarios/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As PersonaFisicaJuridicaType)
            Me.contraparteField = Value
        End Set
    End Property
End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
Public Class LRFiltroCobrosMetalicoType
    Inherits RegistroAlvirio

    ''' <summary>
    ''' The cash-collections filter has the same shape and order as the travel-agency filter, but it
    ''' uses CobroModificado in place of RegistroModificado.
    ''' </summary>
    Private contraparteField As ContraparteConsultaType

    Private fechaPresentacionField As RangoFechaPresentacionType

    Private cobroModificadoField As FacturaModificadaType

    ''' <summary>
    ''' Gates CobroModificado. An unset flag sends the filter without that condition.
    ''' </summary>
    Private cobroModificadoFieldSpecified As Boolean

    ''' <summary>
    ''' This filter has its own pagination type, although its content matches the travel-agency one.
    ''' </summary>
    Private clavePaginacionField As LRFiltroCobrosMetalicoTypeClavePaginacion

    '''<comentarios/>
    Public Property Contraparte() As ContraparteConsultaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As ContraparteConsultaType)
            Me.contraparteField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set(value As RangoFechaPresentacionType)
            Me.fechaPresentacionField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property CobroModificado() As FacturaModificadaType
        Get
            Return Me.cobroModificadoField
        End Get
        Set(value As FacturaModificadaType)
            Me.cobroModificadoField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CobroModificadoSpecified() As Boolean
        Get
            Return Me.cobroModificadoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.cobroModificadoFieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property ClavePaginacion() As LRFiltroCobrosMetalicoTypeClavePaginacion
        Get
            Return Me.clavePaginacionField
        End Get
        Set(value As LRFiltroCobrosMetalicoTypeClavePaginacion)
            Me.clavePaginacionField = Value
        End Set
    End Property
End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
Public Class LRFiltroCobrosMetalicoTypeClavePaginacion

    ''' <summary>
    ''' This counterparty is the only pagination value. It uses PersonaFisicaJuridicaType, as the
    ''' other counterparty pagination keys do.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType

    '''<comentarios/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As PersonaFisicaJuridicaType)
            Me.contraparteField = value
        End Set
    End Property
End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
Public Class LRFiltroOperacionesSegurosType
    Inherits RegistroAlvirio

    ''' <summary>
    ''' The insurance-operations filter adds an optional ClaveOperacion between Contraparte and
    ''' FechaPresentacion, each controlled by its own flag.
    ''' </summary>
    Private contraparteField As ContraparteConsultaType

    Private claveOperacionField As ClaveOperacionType

    ''' <summary>
    ''' ClaveOperacion is written only while this is True. Deserializing sets it only when the
    ''' element was present.
    ''' </summary>
    Private claveOperacionFieldSpecified As Boolean

    Private fechaPresentacionField As RangoFechaPresentacionType

    Private operacionModificadaField As FacturaModificadaType

    ''' <summary>
    ''' Gates OperacionModificada, the last optional criterion before the pagination key.
    ''' </summary>
    Private operacionModificadaFieldSpecified As Boolean

    ''' <summary>
    ''' Unlike the other counterparty pagination keys, this one also carries a ClaveOperacion.
    ''' </summary>
    Private clavePaginacionField As LRFiltroOperacionesSegurosTypeClavePaginacion

    '''<comentarios/>
    Public Property Contraparte() As ContraparteConsultaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As ContraparteConsultaType)
            Me.contraparteField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property ClaveOperacion() As ClaveOperacionType
        Get
            Return Me.claveOperacionField
        End Get
        Set(value As ClaveOperacionType)
            Me.claveOperacionField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ClaveOperacionSpecified() As Boolean
        Get
            Return Me.claveOperacionFieldSpecified
        End Get
        Set(value As Boolean)
            Me.claveOperacionFieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set(value As RangoFechaPresentacionType)
            Me.fechaPresentacionField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property OperacionModificada() As FacturaModificadaType
        Get
            Return Me.operacionModificadaField
        End Get
        Set(value As FacturaModificadaType)
            Me.operacionModificadaField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property OperacionModificadaSpecified() As Boolean
        Get
            Return Me.operacionModificadaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.operacionModificadaFieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property ClavePaginacion() As LRFiltroOperacionesSegurosTypeClavePaginacion
        Get
            Return Me.clavePaginacionField
        End Get
        Set(value As LRFiltroOperacionesSegurosTypeClavePaginacion)
            Me.clavePaginacionField = Value
        End Set
    End Property
End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
Public Class LRFiltroOperacionesSegurosTypeClavePaginacion

    ''' <summary>
    ''' Serialized first inside ClavePaginacion, then ClaveOperacion.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType

    ''' <summary>
    ''' This key has no Specified flag, unlike the ClaveOperacion in the filter, so no flag controls
    ''' whether it is written inside the pagination key.
    ''' </summary>
    Private claveOperacionField As ClaveOperacionType

    '''<comentarios/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As PersonaFisicaJuridicaType)
            Me.contraparteField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property ClaveOperacion() As ClaveOperacionType
        Get
            Return Me.claveOperacionField
        End Get
        Set(value As ClaveOperacionType)
            Me.claveOperacionField = Value
        End Set
    End Property
End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
Public Class LRFiltroDetOperIntracomunitariasType
    Inherits RegistroAlvirio

    ''' <summary>
    ''' The intra-community operations filter searches by invoice identifier rather than by
    ''' counterparty. The elements follow PeriodoLiquidacion in this order: IDFactura,
    ''' FechaPresentacion, FacturaModificada, ClavePaginacion.
    ''' </summary>
    Private iDFacturaField As IDFacturaConsulta1Type

    Private fechaPresentacionField As RangoFechaPresentacionType

    Private facturaModificadaField As FacturaModificadaType

    ''' <summary>
    ''' Gates the FacturaModificada element.
    ''' </summary>
    Private facturaModificadaFieldSpecified As Boolean

    ''' <summary>
    ''' The pagination key here reuses IDFacturaComunitariaType instead of a nested class, so its
    ''' content is an invoice identifier.
    ''' </summary>
    Private clavePaginacionField As IDFacturaComunitariaType

    '''<comentarios/>
    Public Property IDFactura() As IDFacturaConsulta1Type
        Get
            Return Me.iDFacturaField
        End Get
        Set(value As IDFacturaConsulta1Type)
            Me.iDFacturaField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set(value As RangoFechaPresentacionType)
            Me.fechaPresentacionField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property FacturaModificada() As FacturaModificadaType
        Get
            Return Me.facturaModificadaField
        End Get
        Set(value As FacturaModificadaType)
            Me.facturaModificadaField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FacturaModificadaSpecified() As Boolean
        Get
            Return Me.facturaModificadaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.facturaModificadaFieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property ClavePaginacion() As IDFacturaComunitariaType
        Get
            Return Me.clavePaginacionField
        End Get
        Set(value As IDFacturaComunitariaType)
            Me.clavePaginacionField = Value
        End Set
    End Property
End Class

'''<comentarios/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
Public Class LRFiltroBienInversionType
    Inherits RegistroAlvirio

    ''' <summary>
    ''' The capital-goods filter has the same leading criteria as the intra-community filter and
    ''' adds IdentificacionBien before the pagination key.
    ''' </summary>
    Private iDFacturaField As IDFacturaConsulta1Type

    Private fechaPresentacionField As RangoFechaPresentacionType

    Private facturaModificadaField As FacturaModificadaType

    ''' <summary>
    ''' Gates FacturaModificada; it is False by default, so that condition is omitted unless it is
    ''' set.
    ''' </summary>
    Private facturaModificadaFieldSpecified As Boolean

    ''' <summary>
    ''' This is a string written verbatim, and it is left out when Nothing.
    ''' </summary>
    Private identificacionBienField As String

    ''' <summary>
    ''' Pagination for this filter uses ClavePaginacionBienType, whose content is defined outside
    ''' this class.
    ''' </summary>
    Private clavePaginacionField As ClavePaginacionBienType

    '''<comentarios/>
    Public Property IDFactura() As IDFacturaConsulta1Type
        Get
            Return Me.iDFacturaField
        End Get
        Set(value As IDFacturaConsulta1Type)
            Me.iDFacturaField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set(value As RangoFechaPresentacionType)
            Me.fechaPresentacionField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property FacturaModificada() As FacturaModificadaType
        Get
            Return Me.facturaModificadaField
        End Get
        Set(value As FacturaModificadaType)
            Me.facturaModificadaField = Value
        End Set
    End Property

    '''<comentarios/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FacturaModificadaSpecified() As Boolean
        Get
            Return Me.facturaModificadaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.facturaModificadaFieldSpecified = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set(value As String)
            Me.identificacionBienField = Value
        End Set
    End Property

    '''<comentarios/>
    Public Property ClavePaginacion() As ClavePaginacionBienType
        Get
            Return Me.clavePaginacionField
        End Get
        Set(value As ClavePaginacionBienType)
            Me.clavePaginacionField = Value
        End Set
    End Property
End Class

End Namespace
