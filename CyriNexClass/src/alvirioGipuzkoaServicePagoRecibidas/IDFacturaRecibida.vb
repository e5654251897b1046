Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServicePagoRecibidas
    
    ''' <summary>
    ''' Base invoice description shared by FacturaRecibidaType and FacturaExpedidaType. The two
    ''' XmlInclude attributes let the serializer accept those subclasses wherever FacturaType is
    ''' declared, writing an xsi:type attribute that names the actual class, and a further subclass
    ''' needs its own XmlInclude here or serialization fails on it. Inherited properties are written
    ''' before the subclass ones. FacturaType is not MustInherit, so a plain instance can also be
    ''' serialized, and it then carries no subclass elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRecibidaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaExpedidaType))>  _
    Public Class FacturaType
        
        ''' <summary>
        ''' No rule here links this value to TipoRectificativa, FacturasRectificadas or
        ''' ImporteRectificacion. Keeping them consistent is left to the caller.
        ''' </summary>
        Private tipoFacturaField As ClaveTipoFacturaType
        
        ''' <summary>
        ''' The value field and its Specified flag are separate. Resetting TipoRectificativa to its
        ''' default does not remove the element by itself, so clear the flag instead.
        ''' </summary>
        Private tipoRectificativaField As ClaveTipoRectificativaType
        
        Private tipoRectificativaFieldSpecified As Boolean
        
        ''' <summary>
        ''' The setter stores the array reference itself, so changing an entry of that array after
        ''' assignment changes what is later serialized.
        ''' </summary>
        Private facturasAgrupadasField() As IDFacturaARType
        
        ''' <summary>
        ''' Uses the same IDFacturaARType items as FacturasAgrupadas. Only the item element name
        ''' tells the two lists apart in the XML.
        ''' </summary>
        Private facturasRectificadasField() As IDFacturaARType
        
        ''' <summary>
        ''' Nothing omits ImporteRectificacion, and the class does not require it when
        ''' TipoRectificativa is set.
        ''' </summary>
        Private importeRectificacionField As DesgloseRectificacionType
        
        ''' <summary>
        ''' Passed through as text with no date formatting, and Nothing omits the element.
        ''' </summary>
        Private fechaOperacionField As String
        
        ''' <summary>
        ''' The main regime key has no Specified flag, unlike the two additional keys declared after
        ''' it.
        ''' </summary>
        Private claveRegimenEspecialOTrascendenciaField As IdOperacionesTrascendenciaTributariaType
        
        ''' <summary>
        ''' Both additional keys share the main key's type, so any value accepted for
        ''' ClaveRegimenEspecialOTrascendencia can be placed in either of them.
        ''' </summary>
        Private claveRegimenEspecialOTrascendenciaAdicional1Field As IdOperacionesTrascendenciaTributariaType
        
        Private claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified As Boolean
        
        Private claveRegimenEspecialOTrascendenciaAdicional2Field As IdOperacionesTrascendenciaTributariaType
        
        Private claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified As Boolean
        
        ''' <summary>
        ''' Text only. Nothing omits NumRegistroAcuerdoFacturacion, and nothing here ties it to any
        ''' other member.
        ''' </summary>
        Private numRegistroAcuerdoFacturacionField As String
        
        Private importeTotalField As String
        
        Private baseImponibleACosteField As String
        
        ''' <summary>
        ''' Free text. The serializer escapes characters such as &amp; and &lt; on output, so
        ''' callers pass the plain text, not pre-escaped markup.
        ''' </summary>
        Private descripcionOperacionField As String
        
        ''' <summary>
        ''' Sent as given and not used by any other member.
        ''' </summary>
        Private refExternaField As String
        
        Private facturaSimplificadaArticulos72_73Field As SimplificadaCualificadaType
        
        Private facturaSimplificadaArticulos72_73FieldSpecified As Boolean
        
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
        
        ''' <summary>
        ''' Uses the Specified pattern like Macrodato, while EntidadSucedida just before it has no
        ''' flag.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType
        
        Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Macrodato and RegPrevioGGEEoREDEMEoCompetencia are the last two base elements, so they
        ''' appear just before the first subclass element in the XML.
        ''' </summary>
        Private macrodatoField As MacrodatoType
        
        ''' <summary>
        ''' Starts False. Reading a message without Macrodato leaves it False and Macrodato at its
        ''' default.
        ''' </summary>
        Private macrodatoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Has no Specified companion, so unlike TipoRectificativa its presence is not controlled
        ''' by a flag.
        ''' </summary>
        Public Property TipoFactura() As ClaveTipoFacturaType
            Get
                Return Me.tipoFacturaField
            End Get
            Set
                Me.tipoFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read TipoRectificativaSpecified together with this value, because after deserialization
        ''' the value alone cannot show whether the element was sent.
        ''' </summary>
        Public Property TipoRectificativa() As ClaveTipoRectificativaType
            Get
                Return Me.tipoRectificativaField
            End Get
            Set
                Me.tipoRectificativaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Gates TipoRectificativa, which is written only when this flag is True. Leaving it False
        ''' drops the rectification type even if TipoRectificativa has been set. On reading, it
        ''' becomes True only when the element was present.
        ''' </summary>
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
        ''' Each entry becomes an IDFacturaAgrupada element inside a FacturasAgrupadas wrapper.
        ''' Nothing omits the whole wrapper, while an empty array still writes an empty wrapper.
        ''' With IsNullable:=false, null entries are not written as nil elements.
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
        ''' Follows the same array rules as FacturasAgrupadas, with IDFacturaRectificada as the item
        ''' element name.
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
        
        ''' <summary>
        ''' Written after FechaOperacion and before the two additional keys, following property
        ''' declaration order.
        ''' </summary>
        Public Property ClaveRegimenEspecialOTrascendencia() As IdOperacionesTrascendenciaTributariaType
            Get
                Return Me.claveRegimenEspecialOTrascendenciaField
            End Get
            Set
                Me.claveRegimenEspecialOTrascendenciaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning this value changes nothing in the output unless
        ''' ClaveRegimenEspecialOTrascendenciaAdicional1Specified is also True.
        ''' </summary>
        Public Property ClaveRegimenEspecialOTrascendenciaAdicional1() As IdOperacionesTrascendenciaTributariaType
            Get
                Return Me.claveRegimenEspecialOTrascendenciaAdicional1Field
            End Get
            Set
                Me.claveRegimenEspecialOTrascendenciaAdicional1Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each additional regime key has its own flag. Setting Adicional2Specified while leaving
        ''' Adicional1Specified False sends the second key without the first.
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
        ''' Declared after both additional regime keys and their flags, so it follows them in the
        ''' XML.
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
        ''' Amounts are strings, so the serializer applies no numeric formatting or rounding. The
        ''' caller supplies the exact text the schema expects.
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
        ''' Same text handling as ImporteTotal. A value such as 1234.50 is sent with exactly that
        ''' spelling, and a culture-formatted 1.234,50 would be sent unchanged too.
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
        ''' The XML name contains dots, which a property name cannot, so the mapping lives in this
        ''' attribute. Renaming the property leaves the XML unchanged, while editing the string
        ''' changes the element name.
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
        ''' Must be True for FacturaSimplificadaArticulos7.2_7.3 to be written at all.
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
        
        Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaField
            End Get
            Set
                Me.regPrevioGGEEoREDEMEoCompetenciaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Gates RegPrevioGGEEoREDEMEoCompetencia the same way, and MacrodatoSpecified below does
        ''' the same for Macrodato.
        ''' </summary>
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
    ''' Subclass of FacturaType that adds DesgloseFactura, Contraparte, FechaRegContable and
    ''' CuotaDeducible after all inherited elements. Because FacturaType lists it in XmlInclude, an
    ''' instance held in a FacturaType-typed member is written with xsi:type naming
    ''' FacturaRecibidaType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class FacturaRecibidaType
        Inherits FacturaType
        
        ''' <summary>
        ''' Written directly as DesgloseFactura, without a choice wrapper like TipoDesglose in
        ''' FacturaExpedidaType. Nothing omits it.
        ''' </summary>
        Private desgloseFacturaField As DesgloseFacturaRecibidasType
        
        ''' <summary>
        ''' Contraparte is declared in each subclass rather than in FacturaType, so its position in
        ''' the XML differs. Here it follows DesgloseFactura, while in FacturaExpedidaType it comes
        ''' just before TipoDesglose.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Date kept as text, like FechaOperacion in the base class, and written after Contraparte.
        ''' </summary>
        Private fechaRegContableField As String
        
        Private cuotaDeducibleField As String
        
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
        
        ''' <summary>
        ''' Text amount like those in FacturaType. Nothing compares it with ImporteTotal or with the
        ''' DesgloseFactura content.
        ''' </summary>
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
    ''' Subclass of FacturaType whose extra elements follow the inherited ones: DatosInmueble,
    ''' ImporteTransmisionInmueblesSujetoAIVA, five optional elements gated by Specified flags, then
    ''' Contraparte and finally TipoDesglose. XmlInclude on FacturaType lets it stand where
    ''' FacturaType is declared, marked by xsi:type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class FacturaExpedidaType
        Inherits FacturaType
        
        ''' <summary>
        ''' Held by reference, like the arrays in FacturaType, so entries replaced in the same array
        ''' after assignment are reflected in the XML.
        ''' </summary>
        Private datosInmuebleField() As DatosInmuebleType
        
        Private importeTransmisionInmueblesSujetoAIVAField As String
        
        ''' <summary>
        ''' Shares EmitidaPorTercerosType with
        ''' FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas, but the two are
        ''' separate elements, each with its own Specified flag.
        ''' </summary>
        Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType
        
        ''' <summary>
        ''' Like each Specified field in this class it starts False, so a new FacturaExpedidaType
        ''' writes none of the five flagged elements until callers set their flags.
        ''' </summary>
        Private emitidaPorTercerosODestinatarioFieldSpecified As Boolean
        
        Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField As EmitidaPorTercerosType
        
        Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified As Boolean
        
        Private variosDestinatariosField As VariosDestinatariosType
        
        Private variosDestinatariosFieldSpecified As Boolean
        
        Private cuponField As CuponType
        
        Private cuponFieldSpecified As Boolean
        
        Private facturaSinIdentifDestinatarioAritculo61dField As CompletaSinDestinatarioType
        
        Private facturaSinIdentifDestinatarioAritculo61dFieldSpecified As Boolean
        
        ''' <summary>
        ''' Here Contraparte comes after the flagged elements and just before TipoDesglose.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' This is a wrapper object rather than a direct value, so the runtime type of
        ''' TipoDesglose.Item decides which of the two breakdown forms is sent. For example, a
        ''' TipoConDesgloseType there yields a DesgloseTipoOperacion child.
        ''' </summary>
        Private tipoDesgloseField As FacturaExpedidaTypeTipoDesglose
        
        ''' <summary>
        ''' Items are written as DetalleInmueble inside a DatosInmueble wrapper. Nothing omits the
        ''' wrapper, and an empty array writes it empty.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleInmueble", IsNullable:=false)>  _
        Public Property DatosInmueble() As DatosInmuebleType()
            Get
                Return Me.datosInmuebleField
            End Get
            Set
                Me.datosInmuebleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text amount. Nothing omits it, and nothing checks it against DatosInmueble.
        ''' </summary>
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
        
        ''' <summary>
        ''' Set together with EmitidaPorTercerosODestinatario, because assigning only the value
        ''' sends nothing.
        ''' </summary>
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
        ''' Independent of EmitidaPorTercerosODestinatarioSpecified. Both flags can be True at once,
        ''' and both elements are then written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified() As Boolean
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
        
        ''' <summary>
        ''' This flag and CuponSpecified below follow the same rule: the value is written only while
        ''' its flag is True, and after reading, the flag shows whether the element arrived.
        ''' </summary>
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
        ''' Written after VariosDestinatarios and before the
        ''' FacturaSinIdentifDestinatarioAritculo6.1.d element, following declaration order.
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
        ''' This string alone fixes the dotted element name. It must match the schema spelling
        ''' character for character, whatever the property is called.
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
        
        ''' <summary>
        ''' Holds the breakdown choice described in FacturaExpedidaTypeTipoDesglose. Nothing omits
        ''' the TipoDesglose element.
        ''' </summary>
        Public Property TipoDesglose() As FacturaExpedidaTypeTipoDesglose
            Get
                Return Me.tipoDesgloseField
            End Get
            Set
                Me.tipoDesgloseField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Anonymous wrapper for the TipoDesglose element, so it has no schema type name. Its single
    ''' member holds one of two alternatives, so TipoDesglose carries at most one child element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class FacturaExpedidaTypeTipoDesglose
        
        ''' <summary>
        ''' One field holds both alternatives, so assigning the other kind replaces the previous
        ''' choice rather than adding to it.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' The runtime type picks the tag: TipoSinDesgloseType is written as DesgloseFactura and
        ''' TipoConDesgloseType as DesgloseTipoOperacion. Any other type fails at serialization, and
        ''' Nothing leaves TipoDesglose empty.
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
End Namespace
