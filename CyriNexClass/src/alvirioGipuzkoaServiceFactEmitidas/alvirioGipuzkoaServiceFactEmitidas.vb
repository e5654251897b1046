' Plain data classes that XmlSerializer maps to and from elements of the SuministroInformacion,
' ConsultaLR and RespuestaConsultaLR schemas. They cover invoice tax breakdowns, party
' identifiers, query filters with pagination keys, and response records for issued and received
' invoices. Every class only stores values behind property pairs, and no method checks, computes
' or converts anything, so amounts and dates travel as exactly the strings assigned. Objects nest
' into a tree that the serializer walks in member order: a response invoice holds a breakdown
' choice, which holds a subject or non-subject split, which holds exemption details. Optional
' values are written only when their Specified flag is true, and Object-typed Item members take
' their element name from the runtime type of the value.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactEmitidas
    
    ''' <summary>
    ''' Every class here carries this same attribute block. XmlType sets the namespace the
    ''' serializer uses for the type and, by default, for the member elements it declares.
    ''' DebuggerStepThrough makes the debugger skip over these accessors when stepping. Serializable
    ''' only affects runtime formatters, not XmlSerializer. If a class is moved to another schema
    ''' namespace, its XmlType namespace has to change with it, or the element names no longer match
    ''' on reading.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class DetalleExentaType
        
        ''' <summary>
        ''' Written only when CausaExencionSpecified is true. Otherwise the CausaExencion element is
        ''' left out entirely, whatever value this field holds.
        ''' </summary>
        Private causaExencionField As CausaExencionType
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML. On reading, the serializer sets it to True
        ''' when a CausaExencion element is present. So False after deserialization means the
        ''' element was absent, not that the value happened to be a default.
        ''' </summary>
        Private causaExencionFieldSpecified As Boolean
        
        ''' <summary>
        ''' The amount is kept as text and is never parsed. The serializer writes the assigned
        ''' string verbatim, so the decimal separator and the number of digits are the caller's
        ''' responsibility. A Nothing value omits the BaseImponible element.
        ''' </summary>
        Private baseImponibleField As String
        
        '''<remarks/>
        Public Property CausaExencion() As CausaExencionType
            Get
                Return Me.causaExencionField
            End Get
            Set
                ' Assigning a cause here does not touch CausaExencionSpecified. A caller who sets
                ' only this property gets no CausaExencion element in the output, so both
                ' properties must be set together.
                Me.causaExencionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CausaExencionSpecified() As Boolean
            Get
                Return Me.causaExencionFieldSpecified
            End Get
            Set
                ' Setting this to True without ever assigning CausaExencion writes whatever
                ' default the field holds, which is a value the caller never chose.
                Me.causaExencionFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BaseImponible() As String
            Get
                Return Me.baseImponibleField
            End Get
            Set
                ' The setter stores the string as given, with no trimming or format check. For
                ' example, assigning a value written with a comma as the decimal mark produces
                ' exactly that text in the XML.
                Me.baseImponibleField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class NoSujetaType
        
        ''' <summary>
        ''' The two non-subject amounts are independent optional strings. The class requires neither
        ''' of them. An instance with both left as Nothing still serializes, as an empty NoSujeta
        ''' element with no children, whenever the parent's NoSujeta reference is set.
        ''' </summary>
        Private importePorArticulos7_14_OtrosField As String
        
        Private importeTAIReglasLocalizacionField As String
        
        '''<remarks/>
        Public Property ImportePorArticulos7_14_Otros() As String
            Get
                Return Me.importePorArticulos7_14_OtrosField
            End Get
            Set
                ' Stored as text without conversion. The amount format is whatever the caller
                ' passes in.
                Me.importePorArticulos7_14_OtrosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImporteTAIReglasLocalizacion() As String
            Get
                Return Me.importeTAIReglasLocalizacionField
            End Get
            Set
                Me.importeTAIReglasLocalizacionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class TipoConDesgloseType
        
        ''' <summary>
        ''' This splits a breakdown into a services part and a deliveries part, each held by its own
        ''' type. Either reference may be Nothing, and a Nothing part is simply not written. The
        ''' serializer emits members in declaration order, so PrestacionServicios always comes
        ''' before Entrega. Reordering these properties changes the element order in the output.
        ''' </summary>
        Private prestacionServiciosField As TipoSinDesglosePrestacionType
        
        Private entregaField As TipoSinDesgloseType
        
        '''<remarks/>
        Public Property PrestacionServicios() As TipoSinDesglosePrestacionType
            Get
                Return Me.prestacionServiciosField
            End Get
            Set
                ' The reference is stored as given, not copied. Later changes to the same object
                ' show up in this breakdown, and in any other parent that shares it.
                Me.prestacionServiciosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Entrega() As TipoSinDesgloseType
            Get
                Return Me.entregaField
            End Get
            Set
                Me.entregaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class TipoSinDesglosePrestacionType
        
        ''' <summary>
        ''' The class does not make Sujeta and NoSujeta exclusive. Both, neither, or one of them can
        ''' be set, and each non-Nothing part is written, in that order.
        ''' </summary>
        Private sujetaField As SujetaPrestacionType
        
        Private noSujetaField As NoSujetaType
        
        '''<remarks/>
        Public Property Sujeta() As SujetaPrestacionType
            Get
                Return Me.sujetaField
            End Get
            Set
                Me.sujetaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NoSujeta() As NoSujetaType
            Get
                Return Me.noSujetaField
            End Get
            Set
                Me.noSujetaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class SujetaPrestacionType
        
        ''' <summary>
        ''' Serialized as a wrapper element named Exenta holding one DetalleExenta element per array
        ''' entry. For example, an array of two entries gives an Exenta element containing two
        ''' DetalleExenta children. With IsNullable False, Nothing entries are not written as nil
        ''' elements. A Nothing array omits Exenta altogether, while a zero-length array still
        ''' writes an empty Exenta wrapper.
        ''' </summary>
        Private exentaField() As DetalleExentaType
        
        Private noExentaField As SujetaPrestacionTypeNoExenta
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleExenta", IsNullable:=false)>  _
        Public Property Exenta() As DetalleExentaType()
            Get
                Return Me.exentaField
            End Get
            Set
                ' Arrays are reference types, so the setter keeps the caller's array itself.
                ' Replacing an element in that array later also changes what this object
                ' serializes.
                Me.exentaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NoExenta() As SujetaPrestacionTypeNoExenta
            Get
                Return Me.noExentaField
            End Get
            Set
                Me.noExentaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class DetalleIVAEmitidaPrestacionType
        
        ''' <summary>
        ''' Rate, taxable base and charged quota are three unrelated strings. Nothing here derives
        ''' the quota from the other two or checks that they agree. With a rate of 21.00 and a base
        ''' of 100.00, the quota reads 21.00 only if the caller assigns it. Any other assigned text
        ''' is written as it stands.
        ''' </summary>
        Private tipoImpositivoField As String
        
        Private baseImponibleField As String
        
        Private cuotaRepercutidaField As String
        
        '''<remarks/>
        Public Property TipoImpositivo() As String
            Get
                Return Me.tipoImpositivoField
            End Get
            Set
                ' The rate is stored as text, so a value like 21 and a value like 21.00 produce
                ' different XML.
                Me.tipoImpositivoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BaseImponible() As String
            Get
                Return Me.baseImponibleField
            End Get
            Set
                Me.baseImponibleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CuotaRepercutida() As String
            Get
                Return Me.cuotaRepercutidaField
            End Get
            Set
                Me.cuotaRepercutidaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class FacturaRespuestaRecibidaType
        Inherits FacturaRespuestaType
        
        ''' <summary>
        ''' This type holds a received-invoice record inside a query response. It inherits
        ''' FacturaRespuestaType, and the serializer writes base-class members before these derived
        ''' ones. Its own member elements use the RespuestaConsultaLR namespace. The children
        ''' inside, such as those of a PersonaFisicaJuridicaType, use the SuministroInformacion
        ''' namespace that their types declare.
        ''' </summary>
        Private desgloseFacturaField As DesgloseFacturaRecibidasType
        
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' The accounting registration date is kept as the string received or assigned. No date
        ''' parsing or reformatting happens here.
        ''' </summary>
        Private fechaRegContableField As String
        
        ''' <summary>
        ''' The deductible quota is text, like every other amount in these classes. It is not
        ''' computed from the breakdown held in DesgloseFactura.
        ''' </summary>
        Private cuotaDeducibleField As String
        
        ''' <summary>
        ''' Payments share the FacturaARType used for Cobros on issued invoices, so one type serves
        ''' both the payment side and the collection side.
        ''' </summary>
        Private pagosField As FacturaARType
        
        '''<remarks/>
        Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
            Get
                Return Me.desgloseFacturaField
            End Get
            Set
                Me.desgloseFacturaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaRegContable() As String
            Get
                Return Me.fechaRegContableField
            End Get
            Set
                Me.fechaRegContableField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CuotaDeducible() As String
            Get
                Return Me.cuotaDeducibleField
            End Get
            Set
                Me.cuotaDeducibleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Pagos() As FacturaARType
            Get
                Return Me.pagosField
            End Get
            Set
                Me.pagosField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' A party is identified by name, an optional representative identifier, and one identifier
        ''' held in Item. Every member is a reference, and any that is Nothing is omitted from the
        ''' XML.
        ''' </summary>
        Private nombreRazonField As String
        
        Private nIFRepresentanteField As String
        
        ''' <summary>
        ''' This is a choice between two elements, decided by the runtime type of the value. A
        ''' String is written as a NIF element and an IDOtroType as an IDOtro element. A value of
        ''' any other type makes serialization fail with an exception. On reading, the element name
        ''' decides which type comes back, so callers must test the type before casting. Nothing
        ''' writes neither element.
        ''' </summary>
        Private itemField As Object
        
        '''<remarks/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NIFRepresentante() As String
            Get
                Return Me.nIFRepresentanteField
            End Get
            Set
                Me.nIFRepresentanteField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                ' With Option Strict Off and an Object-typed property, assigning an unsupported
                ' type compiles without complaint. The mistake only surfaces when the object is
                ' serialized.
                Me.itemField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class IDOtroType
        
        ''' <summary>
        ''' The country code is optional and is written only when CodigoPaisSpecified is true,
        ''' following the same flag pattern as CausaExencion above.
        ''' </summary>
        Private codigoPaisField As CountryType2
        
        Private codigoPaisFieldSpecified As Boolean
        
        ''' <summary>
        ''' IDType has no Specified companion. Unlike CodigoPais, the serializer does not treat it
        ''' as something to leave out on demand.
        ''' </summary>
        Private iDTypeField As PersonaFisicaJuridicaIDTypeType
        
        ''' <summary>
        ''' The identifier text is written verbatim. The class attaches no check on length or
        ''' characters.
        ''' </summary>
        Private idField As String
        
        '''<remarks/>
        Public Property CodigoPais() As CountryType2
            Get
                Return Me.codigoPaisField
            End Get
            Set
                Me.codigoPaisField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CodigoPaisSpecified() As Boolean
            Get
                Return Me.codigoPaisFieldSpecified
            End Get
            Set
                Me.codigoPaisFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IDType() As PersonaFisicaJuridicaIDTypeType
            Get
                Return Me.iDTypeField
            End Get
            Set
                Me.iDTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class FacturaRespuestaExpedidaType
        Inherits FacturaRespuestaType
        
        ''' <summary>
        ''' Written as a DatosInmueble wrapper holding one DetalleInmueble element per entry, with
        ''' Nothing entries skipped. A Nothing array omits the wrapper.
        ''' </summary>
        Private datosInmuebleField() As DatosInmuebleType
        
        Private importeTransmisionInmueblesSujetoAIVAField As String
        
        ''' <summary>
        ''' Each of the four optional values below has its own Specified flag, and each value is
        ''' written only when its flag is True.
        ''' </summary>
        Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType
        
        Private emitidaPorTercerosODestinatarioFieldSpecified As Boolean
        
        Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField As EmitidaPorTercerosType
        
        Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified As Boolean
        
        Private variosDestinatariosField As VariosDestinatariosType
        
        Private variosDestinatariosFieldSpecified As Boolean
        
        ''' <summary>
        ''' For example, with Cupon assigned but CuponSpecified left False, no Cupon element
        ''' appears. With CuponSpecified True, the element is written even if Cupon was never
        ''' assigned.
        ''' </summary>
        Private cuponField As CuponType
        
        Private cuponFieldSpecified As Boolean
        
        ''' <summary>
        ''' The XML element name contains dots, which a VB identifier cannot hold. The XmlElement
        ''' attribute on the property therefore maps it to the exact name. Renaming the property
        ''' leaves the XML unchanged, but editing the attribute string breaks matching on both
        ''' reading and writing.
        ''' </summary>
        Private facturaSinIdentifDestinatarioAritculo61dField As CompletaSinDestinatarioType
        
        Private facturaSinIdentifDestinatarioAritculo61dFieldSpecified As Boolean
        
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Holds the breakdown choice through a wrapper whose Item decides between a whole-invoice
        ''' breakdown and a per-operation-type breakdown.
        ''' </summary>
        Private tipoDesgloseField As FacturaRespuestaExpedidaTypeTipoDesglose
        
        ''' <summary>
        ''' Collections use the same FacturaARType as Pagos on received invoices.
        ''' </summary>
        Private cobrosField As FacturaARType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleInmueble", IsNullable:=false)>  _
        Public Property DatosInmueble() As DatosInmuebleType()
            Get
                Return Me.datosInmuebleField
            End Get
            Set
                Me.datosInmuebleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImporteTransmisionInmueblesSujetoAIVA() As String
            Get
                Return Me.importeTransmisionInmueblesSujetoAIVAField
            End Get
            Set
                Me.importeTransmisionInmueblesSujetoAIVAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EmitidaPorTercerosODestinatario() As EmitidaPorTercerosType
            Get
                Return Me.emitidaPorTercerosODestinatarioField
            End Get
            Set
                Me.emitidaPorTercerosODestinatarioField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EmitidaPorTercerosODestinatarioSpecified() As Boolean
            Get
                Return Me.emitidaPorTercerosODestinatarioFieldSpecified
            End Get
            Set
                Me.emitidaPorTercerosODestinatarioFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas() As EmitidaPorTercerosType
            Get
                Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField
            End Get
            Set
                Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified() As Boolean
            Get
                Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified
            End Get
            Set
                Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VariosDestinatarios() As VariosDestinatariosType
            Get
                Return Me.variosDestinatariosField
            End Get
            Set
                Me.variosDestinatariosField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property VariosDestinatariosSpecified() As Boolean
            Get
                Return Me.variosDestinatariosFieldSpecified
            End Get
            Set
                Me.variosDestinatariosFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cupon() As CuponType
            Get
                Return Me.cuponField
            End Get
            Set
                Me.cuponField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CuponSpecified() As Boolean
            Get
                Return Me.cuponFieldSpecified
            End Get
            Set
                Me.cuponFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("FacturaSinIdentifDestinatarioAritculo6.1.d")>  _
        Public Property FacturaSinIdentifDestinatarioAritculo61d() As CompletaSinDestinatarioType
            Get
                ' The property name and the element name differ. Searching the XML for the
                ' property name will not find this element.
                Return Me.facturaSinIdentifDestinatarioAritculo61dField
            End Get
            Set
                Me.facturaSinIdentifDestinatarioAritculo61dField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FacturaSinIdentifDestinatarioAritculo61dSpecified() As Boolean
            Get
                Return Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified
            End Get
            Set
                Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TipoDesglose() As FacturaRespuestaExpedidaTypeTipoDesglose
            Get
                ' Returns the wrapper itself. The actual breakdown sits in its Item, so callers
                ' have to go one level deeper.
                Return Me.tipoDesgloseField
            End Get
            Set
                Me.tipoDesgloseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cobros() As FacturaARType
            Get
                Return Me.cobrosField
            End Get
            Set
                Me.cobrosField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class FacturaRespuestaExpedidaTypeTipoDesglose
        
        ''' <summary>
        ''' A choice member like PersonaFisicaJuridicaType.Item. A TipoSinDesgloseType value is
        ''' written as DesgloseFactura and a TipoConDesgloseType value as DesgloseTipoOperacion. Any
        ''' other type fails at serialization, and Nothing writes neither element. AnonymousType
        ''' means this wrapper has no named schema type of its own and maps to the inline content of
        ''' TipoDesglose.
        ''' </summary>
        Private itemField As Object
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class ClavePaginacionProveedorType
        
        ''' <summary>
        ''' A pagination key for supplier queries, identifying one invoice by issuer, series number
        ''' and issue date. All three parts are plain values that are filled and written without any
        ''' check.
        ''' </summary>
        Private iDEmisorFacturaField As ClavePaginacionProveedorTypeIDEmisorFactura
        
        Private numSerieFacturaEmisorField As String
        
        Private fechaExpedicionFacturaEmisorField As String
        
        '''<remarks/>
        Public Property IDEmisorFactura() As ClavePaginacionProveedorTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set
                ' The issuer is stored as a nested object, so setting NIF or NombreRazon requires
                ' creating that object first.
                Me.iDEmisorFacturaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class ClavePaginacionProveedorTypeIDEmisorFactura
        
        ''' <summary>
        ''' Has the same shape as ClavePaginacionClienteTypeIDEmisorFactura, but the two are
        ''' distinct classes. An instance of one cannot be assigned to a property of the other, so
        ''' values must be copied member by member.
        ''' </summary>
        Private nombreRazonField As String
        
        Private nIFField As String
        
        '''<remarks/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set
                Me.nIFField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class ClavePaginacionClienteType
        
        ''' <summary>
        ''' The client-side pagination key repeats the supplier key's three invoice fields and adds
        ''' the client, so a client query key names the counterparty as well.
        ''' </summary>
        Private iDEmisorFacturaField As ClavePaginacionClienteTypeIDEmisorFactura
        
        Private numSerieFacturaEmisorField As String
        
        Private fechaExpedicionFacturaEmisorField As String
        
        Private clienteField As PersonaFisicaJuridicaUnicaESType
        
        '''<remarks/>
        Public Property IDEmisorFactura() As ClavePaginacionClienteTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set
                Me.iDEmisorFacturaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class ClavePaginacionClienteTypeIDEmisorFactura
        
        ''' <summary>
        ''' A separate anonymous issuer type scoped to the client key. It has the same members as
        ''' the supplier one, but its type is not interchangeable with it.
        ''' </summary>
        Private nombreRazonField As String
        
        Private nIFField As String
        
        '''<remarks/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set
                Me.nIFField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class RangoFechaType
        
        ''' <summary>
        ''' Both range ends are strings, never compared with each other. A range whose Desde falls
        ''' after Hasta is written as given. Either end left as Nothing is omitted.
        ''' </summary>
        Private desdeField As String
        
        Private hastaField As String
        
        '''<remarks/>
        Public Property Desde() As String
            Get
                Return Me.desdeField
            End Get
            Set
                Me.desdeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Hasta() As String
            Get
                Return Me.hastaField
            End Get
            Set
                Me.hastaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasAgrupadasProveedorType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasProveedorType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasAgrupadasClienteType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasClienteType)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class RegistroAlvirioImputacion
        
        ''' <summary>
        ''' XmlInclude lists the four filter types derived from this class. This lets the serializer
        ''' write and read them where RegistroAlvirioImputacion is the declared type, marking each with
        ''' xsi:type. A new derived filter must be added to the list, or serializing it through a
        ''' base-typed member fails.
        ''' </summary>
        Private periodoImputacionField As RegistroAlvirioImputacionPeriodoImputacion
        
        '''<remarks/>
        Public Property PeriodoImputacion() As RegistroAlvirioImputacionPeriodoImputacion
            Get
                ' All four filter types inherit this property, so each filter writes its
                ' PeriodoImputacion element before its own members.
                Return Me.periodoImputacionField
            End Get
            Set
                Me.periodoImputacionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class RegistroAlvirioImputacionPeriodoImputacion
        
        ''' <summary>
        ''' The fiscal year is text. A Nothing value omits the element, and the class does no range
        ''' check.
        ''' </summary>
        Private ejercicioImputacionField As String
        
        Private periodoImputacionField As TipoPeriodoType
        
        '''<remarks/>
        Public Property EjercicioImputacion() As String
            Get
                Return Me.ejercicioImputacionField
            End Get
            Set
                Me.ejercicioImputacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PeriodoImputacion() As TipoPeriodoType
            Get
                ' This inner member has the same name as the outer property, so the XML nests two
                ' PeriodoImputacion elements. The outer one holds EjercicioImputacion followed by
                ' an inner PeriodoImputacion carrying the TipoPeriodoType value.
                Return Me.periodoImputacionField
            End Get
            Set
                Me.periodoImputacionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Public Class LRFiltroFactInformadasAgrupadasProveedorType
        Inherits RegistroAlvirioImputacion
        
        ''' <summary>
        ''' A grouped supplier filter. It adds a supplier and an optional reconciliation state after
        ''' the inherited imputation period. Its own member elements use the ConsultaLR namespace,
        ''' while the inherited period keeps the SuministroInformacion namespace of the base type.
        ''' </summary>
        Private proveedorField As PersonaFisicaJuridicaUnicaESType
        
        Private estadoCuadreField As EstadoCuadreImputacionType
        
        ''' <summary>
        ''' EstadoCuadre is written only when this flag is True. After reading, the flag tells
        ''' whether the filter carried a state at all.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property Proveedor() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.proveedorField
            End Get
            Set
                Me.proveedorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Public Class LRFiltroFactInformadasProveedorType
        Inherits RegistroAlvirioImputacion
        
        ''' <summary>
        ''' A detailed supplier filter. Every criterion is an optional reference or a flagged value,
        ''' so a filter with only the period set serializes just that period and the remaining
        ''' members are omitted.
        ''' </summary>
        Private proveedorField As PersonaFisicaJuridicaUnicaESType
        
        Private numSerieFacturaEmisorField As String
        
        Private estadoCuadreField As EstadoCuadreImputacionType
        
        Private estadoCuadreFieldSpecified As Boolean
        
        ''' <summary>
        ''' Issue-date and operation-date ranges are separate RangoFechaType objects. They can be
        ''' set independently, and either one can be left as Nothing.
        ''' </summary>
        Private fechaExpedicionField As RangoFechaType
        
        Private fechaOperacionField As RangoFechaType
        
        ''' <summary>
        ''' Carries the invoice key used for paging supplier results. Leaving it as Nothing omits
        ''' the element.
        ''' </summary>
        Private clavePaginacionField As ClavePaginacionProveedorType
        
        '''<remarks/>
        Public Property Proveedor() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.proveedorField
            End Get
            Set
                Me.proveedorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaExpedicion() As RangoFechaType
            Get
                Return Me.fechaExpedicionField
            End Get
            Set
                Me.fechaExpedicionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaOperacion() As RangoFechaType
            Get
                Return Me.fechaOperacionField
            End Get
            Set
                Me.fechaOperacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ClavePaginacion() As ClavePaginacionProveedorType
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Public Class LRFiltroFactInformadasAgrupadasClienteType
        Inherits RegistroAlvirioImputacion
        
        ''' <summary>
        ''' A grouped client filter that mirrors the grouped supplier filter, with Cliente in place
        ''' of Proveedor. The reconciliation state again needs its Specified flag set to be written.
        ''' </summary>
        Private clienteField As PersonaFisicaJuridicaUnicaESType
        
        Private estadoCuadreField As EstadoCuadreImputacionType
        
        ''' <summary>
        ''' Same flag rule as in the other filters: False leaves EstadoCuadre out even when a value
        ''' was assigned.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property
    End Class
    
End Namespace
