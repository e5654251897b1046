Option Strict Off
Option Explicit On


Namespace alvirioArabaServiceOpTributarias
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
    Partial Public Class SuministroLRCobrosMetalico
        Inherits SuministroInformacion
        
        ''' <summary>
        ''' With no XmlArray attribute, each entry is written as its own RegistroLRCobrosMetalico
        ''' sibling element, with no wrapper. Nothing or an empty array writes no entries.
        ''' </summary>
        Private registroLRCobrosMetalicoField() As LRCobrosMetalicoType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRCobrosMetalico")>  _
        Public Property RegistroLRCobrosMetalico() As LRCobrosMetalicoType()
            Get
                ' The getter returns the stored array itself, not a copy. Replacing an element
                ' through the returned reference changes what the next serialization writes.
                ' Entries are written in array index order: index 0 first, then index 1, and so
                ' on.
                Return Me.registroLRCobrosMetalicoField
            End Get
            Set
                ' The array reference is stored as given, not copied. Later edits to the caller's
                ' array change what gets serialized.
                Me.registroLRCobrosMetalicoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
    Partial Public Class LRCobrosMetalicoType
        Inherits RegistroAlvirio
        
        ''' <summary>
        ''' XmlSerializer writes the members inherited from RegistroAlvirio first, then these in
        ''' declaration order. That order must match the schema sequence. Moving these properties
        ''' changes the XML and can make it fail validation.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Amounts are held as text, with no numeric conversion or culture formatting. Whatever
        ''' string is set is written verbatim, and values read back are the raw text. The caller
        ''' must build and parse the format the schema requires.
        ''' </summary>
        Private importeTotalField As String
        
        ''' <summary>
        ''' Optional. A Nothing value leaves the element out entirely rather than writing an empty
        ''' or nil element.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
        
        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                ' Returns the party instance held by reference, not a snapshot. If the same
                ' PersonaFisicaJuridicaType object is assigned as Contraparte on two records,
                ' editing its NombreRazon through either record changes both outputs.
                Return Me.contraparteField
            End Get
            Set
                ' XmlSerializer also goes through this setter when reading, passing a newly built
                ' party object. Any check or side effect added here would run for incoming data as
                ' well as for assignments made in code.
                Me.contraparteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImporteTotal() As String
            Get
                ' Example of the text contract: Decimal 1234.5 formatted with ToString() under a
                ' culture that uses a decimal comma gives "1234,5", and that exact text is
                ' written. ToString("0.00", CultureInfo.InvariantCulture) gives "1234.50". Pick
                ' the format explicitly before assigning.
                Return Me.importeTotalField
            End Get
            Set
                ' An empty string and Nothing differ on output: "" writes an empty ImporteTotal
                ' element, while Nothing drops the element. Whitespace is kept as well, so "
                ' 10.00" goes out with its leading space.
                Me.importeTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                ' Unlike Contraparte, this uses PersonaFisicaJuridicaUnicaESType, whose identifier
                ' is a plain NIF string with no IDOtro alternative. A party known only through an
                ' IDOtroType cannot be represented here.
                Return Me.entidadSucedidaField
            End Get
            Set
                ' Only a Nothing reference suppresses the element. An instance whose NombreRazon
                ' and NIF are both Nothing still produces an empty EntidadSucedida element. To
                ' leave it out, clear the reference, not its fields.
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' This party type is shared by counterparties, depositaries, final recipients and
        ''' substitute recipients across these records. Changes here affect every one of those
        ''' elements.
        ''' </summary>
        Private nombreRazonField As String
        
        ''' <summary>
        ''' Optional representative identifier held as text. Nothing omits NIFRepresentante. When
        ''' present, it is written after NombreRazon and before the NIF or IDOtro choice, following
        ''' the order of the properties below.
        ''' </summary>
        Private nIFRepresentanteField As String
        
        ''' <summary>
        ''' Holds either an NIF or an IDOtro, never both. XmlSerializer picks the element name from
        ''' the runtime type: a String is written as NIF and an IDOtroType as IDOtro. Any other type
        ''' makes serialization throw, and Nothing writes neither element. After reading, check the
        ''' type before casting.
        ''' </summary>
        Private itemField As Object
        
        '''<remarks/>
        Public Property NombreRazon() As String
            Get
                ' The name is stored unescaped. XmlSerializer escapes reserved characters when
                ' writing, so a name containing & goes out as &amp;. Passing text that is already
                ' escaped would double it into &amp;amp;.
                Return Me.nombreRazonField
            End Get
            Set
                ' No trimming, casing or length check happens on assignment. Whatever the caller
                ' builds, trailing spaces included, reaches the XML unchanged.
                Me.nombreRazonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NIFRepresentante() As String
            Get
                ' After reading, this is Nothing when the response had no NIFRepresentante
                ' element, and an empty string when the element was present but empty. A test for
                ' Nothing alone does not catch a blank value.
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
                ' Read side of the NIF or IDOtro choice. If a response carries IDOtro, this
                ' returns an IDOtroType, and DirectCast(p.Item, String) throws
                ' InvalidCastException. For the same party, TryCast(p.Item, IDOtroType) returns
                ' the object and TryCast(p.Item, String) returns Nothing.
                Return Me.itemField
            End Get
            Set
                ' The choice has one slot. Assigning an IDOtroType replaces any NIF string held
                ' before, and the reverse also holds. Because the declared type is Object, a wrong
                ' type is accepted here and only fails later, when the object is written.
                Me.itemField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class IDOtroType
        
        ''' <summary>
        ''' Neither setter below reads the other, so the country and its Specified flag can be set
        ''' in either order. Both must be set before serialization for CodigoPais to appear.
        ''' </summary>
        Private codigoPaisField As CountryType2
        
        ''' <summary>
        ''' XmlSerializer writes CodigoPais only while this flag is True, and it sets the flag to
        ''' True when the element is read. Assigning CodigoPais does not set the flag, so a country
        ''' set without it is dropped. A False flag after reading means CodigoPais holds only its
        ''' type's default value.
        ''' </summary>
        Private codigoPaisFieldSpecified As Boolean
        
        ''' <summary>
        ''' This field has no Specified companion, so IDType is always written along with IDOtro. If
        ''' its type is an enum and was never set, its default member is sent.
        ''' </summary>
        Private iDTypeField As PersonaFisicaJuridicaIDTypeType
        
        ''' <summary>
        ''' Identifier text paired with IDType and the optional CodigoPais. Nothing omits only the
        ''' ID element and the other members are still written, so an IDOtro can go out without its
        ''' identifier if this is left unset.
        ''' </summary>
        Private idField As String
        
        '''<remarks/>
        Public Property CodigoPais() As CountryType2
            Get
                ' Trace: an incoming IDOtro with only IDType and ID leaves CodigoPaisSpecified
                ' False, and this getter then returns the field's initial value. Check
                ' CodigoPaisSpecified before treating the result as a country.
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
                ' XmlIgnore keeps the flag itself out of the XML. The serializer ties the flag to
                ' CodigoPais only by name, the property name plus "Specified". Renaming either one
                ' without the other breaks the link, and the flag then no longer controls whether
                ' the country is written.
                Return Me.codigoPaisFieldSpecified
            End Get
            Set
                ' Setting True when CodigoPais was never assigned writes the field's default value
                ' as the country code. Raise the flag only after a real country has been set.
                Me.codigoPaisFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IDType() As PersonaFisicaJuridicaIDTypeType
            Get
                ' On reading, IDType takes its value from the IDType element. It has no Specified
                ' companion, so an absent element leaves the field at its initial value, and that
                ' looks the same as a default that was actually sent.
                Return Me.iDTypeField
            End Get
            Set
                Me.iDTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ID() As String
            Get
                ' Returns the identifier text exactly as received, with no normalization.
                ' Comparisons with locally held identifiers have to handle case and spacing
                ' themselves.
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaPagosType
        
        ''' <summary>
        ''' Filled from the DatosPago element of a payment query record. It stays Nothing when that
        ''' element is missing, so test it before reading Fecha, Importe or Medio.
        ''' </summary>
        Private datosPagoField As DatosPagoCobroType
        
        ''' <summary>
        ''' DatosPresentacion2Type is the presentation block shared by every response record in this
        ''' file.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        '''<remarks/>
        Public Property DatosPago() As DatosPagoCobroType
            Get
                Return Me.datosPagoField
            End Get
            Set
                ' XmlSerializer assigns this once per record while reading. Setting it in code
                ' replaces the whole payment block reference, not individual values inside it.
                Me.datosPagoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class DatosPagoCobroType
        
        ''' <summary>
        ''' Child elements of this type take the SuministroInformacion namespace from its XmlType
        ''' attribute, even when nested inside a RespuestaConsultaLR response. Changing that
        ''' namespace changes every child's qualified name. Incoming elements would then no longer
        ''' match, and these fields would be left Nothing.
        ''' </summary>
        Private fechaField As String
        
        ''' <summary>
        ''' Amount text shared by payments and collections, because this type backs both DatosPago
        ''' and DatosCobro. Decimal.Parse with CultureInfo.InvariantCulture reads "1000.50" as
        ''' 1000.5. Parsing the same text under a culture that uses a decimal comma can give a
        ''' different value or fail.
        ''' </summary>
        Private importeField As String
        
        ''' <summary>
        ''' Medio and Cuenta_O_Medio are separate fields, and nothing here links one to the other.
        ''' Keeping the two consistent is up to whoever fills or reads the block.
        ''' </summary>
        Private medioField As MedioPagoType
        
        ''' <summary>
        ''' The element name Cuenta_O_Medio, underscores included, comes from the property name.
        ''' Renaming the property renames the element, and incoming elements under the old name
        ''' would no longer be matched.
        ''' </summary>
        Private cuenta_O_MedioField As String
        
        '''<remarks/>
        Public Property Fecha() As String
            Get
                ' The date is held as text and returned exactly as set or received. Getting a
                ' DateTime needs an explicit parse, such as DateTime.ParseExact with the expected
                ' format, because no conversion happens here.
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Importe() As String
            Get
                Return Me.importeField
            End Get
            Set
                Me.importeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Medio() As MedioPagoType
            Get
                Return Me.medioField
            End Get
            Set
                Me.medioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cuenta_O_Medio() As String
            Get
                Return Me.cuenta_O_MedioField
            End Get
            Set
                Me.cuenta_O_MedioField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class DatosPresentacion2Type
        
        ''' <summary>
        ''' These values come from the service response. The timestamp stays a string, so its format
        ''' is kept exactly as received, and any DateTime parsing is up to the caller.
        ''' </summary>
        Private nIFPresentadorField As String
        
        Private timestampPresentacionField As String
        
        ''' <summary>
        ''' Text returned by the service alongside the presenter and timestamp. It is kept as
        ''' received and stays Nothing when the element is absent from the response.
        ''' </summary>
        Private cSVField As String
        
        '''<remarks/>
        Public Property NIFPresentador() As String
            Get
                Return Me.nIFPresentadorField
            End Get
            Set
                Me.nIFPresentadorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TimestampPresentacion() As String
            Get
                Return Me.timestampPresentacionField
            End Get
            Set
                Me.timestampPresentacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaInmueblesAdicionalesType
        
        ''' <summary>
        ''' Despite the plural property name, this is a single DatosInmuebleType element, not a
        ''' list.
        ''' </summary>
        Private datosInmueblesAdicionalesField As DatosInmuebleType
        
        ''' <summary>
        ''' Same presentation block type as the other response records. Nothing when the response
        ''' left it out.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        '''<remarks/>
        Public Property DatosInmueblesAdicionales() As DatosInmuebleType
            Get
                ' Reading SituacionInmueble or ReferenciaCatastral through this getter needs a
                ' Nothing check first, because a missing DatosInmueblesAdicionales element leaves
                ' the reference unset.
                Return Me.datosInmueblesAdicionalesField
            End Get
            Set
                Me.datosInmueblesAdicionalesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class DatosInmuebleType
        
        Private situacionInmuebleField As SituacionInmuebleType
        
        ''' <summary>
        ''' Held as text, so leading zeros and letters in the reference are kept exactly. Converting
        ''' it to a number would lose them.
        ''' </summary>
        Private referenciaCatastralField As String
        
        '''<remarks/>
        Public Property SituacionInmueble() As SituacionInmuebleType
            Get
                Return Me.situacionInmuebleField
            End Get
            Set
                Me.situacionInmuebleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReferenciaCatastral() As String
            Get
                Return Me.referenciaCatastralField
            End Get
            Set
                Me.referenciaCatastralField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaCobrosType
        
        ''' <summary>
        ''' Same type as DatosPago in the payment response; only the element name DatosCobro
        ''' differs.
        ''' </summary>
        Private datosCobroField As DatosPagoCobroType
        
        ''' <summary>
        ''' DatosCobro and DatosPresentacion are read independently, so either can be Nothing while
        ''' the other is filled.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        '''<remarks/>
        Public Property DatosCobro() As DatosPagoCobroType
            Get
                ' DatosPagoCobroType also backs DatosPago in the payment record, so a helper that
                ' reads one block can read the other unchanged.
                Return Me.datosCobroField
            End Get
            Set
                Me.datosCobroField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class DestinoFinalExpedRecepType
        
        ''' <summary>
        ''' Every member of this block except DestinatarioFinal is text. Descriptions, quantities,
        ''' dates and amounts go out exactly as assigned, and Nothing omits each one separately.
        ''' </summary>
        Private descripBienesField As String
        
        ''' <summary>
        ''' Cantidad, BaseImponibleValor and PrecioUnitario are separate strings, and no arithmetic
        ''' ties them together here. Any consistency between quantity, unit price and base has to be
        ''' worked out before they are assigned.
        ''' </summary>
        Private cantidadField As String
        
        ''' <summary>
        ''' The date is text. The serializer does no date parsing or formatting, so the caller
        ''' supplies the final string.
        ''' </summary>
        Private fechaOpDeclaradaField As String
        
        ''' <summary>
        ''' Uses the shared party type, so the final recipient is identified through its Item
        ''' property, by either NIF or IDOtro, under the same runtime-type rules.
        ''' </summary>
        Private destinatarioFinalField As PersonaFisicaJuridicaType
        
        Private baseImponibleValorField As String
        
        Private precioUnitarioField As String
        
        '''<remarks/>
        Public Property DescripBienes() As String
            Get
                Return Me.descripBienesField
            End Get
            Set
                Me.descripBienesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cantidad() As String
            Get
                Return Me.cantidadField
            End Get
            Set
                Me.cantidadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaOpDeclarada() As String
            Get
                Return Me.fechaOpDeclaradaField
            End Get
            Set
                Me.fechaOpDeclaradaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DestinatarioFinal() As PersonaFisicaJuridicaType
            Get
                Return Me.destinatarioFinalField
            End Get
            Set
                Me.destinatarioFinalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BaseImponibleValor() As String
            Get
                Return Me.baseImponibleValorField
            End Get
            Set
                Me.baseImponibleValorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PrecioUnitario() As String
            Get
                Return Me.precioUnitarioField
            End Get
            Set
                Me.precioUnitarioField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class IdRegistroExpInicialType
        
        ''' <summary>
        ''' The year is text, so leading zeros and the exact digits are kept. No range check is done
        ''' here.
        ''' </summary>
        Private ejercicioField As String
        
        Private periodoField As TipoPeriodoType
        
        ''' <summary>
        ''' Identifier text of the initial record, kept verbatim. Nothing omits the element while
        ''' Ejercicio and Periodo are still written.
        ''' </summary>
        Private idExpInicialField As String
        
        '''<remarks/>
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IdExpInicial() As String
            Get
                Return Me.idExpInicialField
            End Get
            Set
                Me.idExpInicialField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class InfoExpedicionRecepcionType
        
        ''' <summary>
        ''' EmPartida and EmLlegada each have their own Specified flag. Each flag must be set
        ''' separately for that country to be written.
        ''' </summary>
        Private valorBienesField As String
        
        Private emPartidaField As CountryMiembroType
        
        ''' <summary>
        ''' Must be True alongside EmPartida, or the departure member state is left out of the XML.
        ''' </summary>
        Private emPartidaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Trace: with both countries assigned but only EmLlegadaSpecified set True, the written
        ''' block has EmLlegada and no EmPartida. Reading that XML back gives EmPartidaSpecified
        ''' False.
        ''' </summary>
        Private emLlegadaField As CountryMiembroType
        
        ''' <summary>
        ''' Must be True alongside EmLlegada, or the arrival member state is left out of the XML.
        ''' </summary>
        Private emLlegadaFieldSpecified As Boolean
        
        ''' <summary>
        ''' The dispatch and arrival dates are plain strings. Nothing here checks that FechaLlegada
        ''' comes after FechaExpedicion, so any such ordering has to be enforced by the caller.
        ''' </summary>
        Private fechaExpedicionField As String
        
        Private fechaLlegadaField As String
        
        Private cantidadField As String
        
        Private descripBienesField As String
        
        ''' <summary>
        ''' Optional text: Nothing leaves FechaSustitucion out, and an empty string writes an empty
        ''' element.
        ''' </summary>
        Private fechaSustitucionField As String
        
        '''<remarks/>
        Public Property ValorBienes() As String
            Get
                Return Me.valorBienesField
            End Get
            Set
                Me.valorBienesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EmPartida() As CountryMiembroType
            Get
                ' When reading, the serializer sets EmPartidaSpecified True only if the element
                ' was present. Check that flag before using this value.
                Return Me.emPartidaField
            End Get
            Set
                Me.emPartidaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EmPartidaSpecified() As Boolean
            Get
                Return Me.emPartidaFieldSpecified
            End Get
            Set
                Me.emPartidaFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EmLlegada() As CountryMiembroType
            Get
                Return Me.emLlegadaField
            End Get
            Set
                Me.emLlegadaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EmLlegadaSpecified() As Boolean
            Get
                Return Me.emLlegadaFieldSpecified
            End Get
            Set
                Me.emLlegadaFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaExpedicion() As String
            Get
                Return Me.fechaExpedicionField
            End Get
            Set
                Me.fechaExpedicionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaLlegada() As String
            Get
                Return Me.fechaLlegadaField
            End Get
            Set
                Me.fechaLlegadaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cantidad() As String
            Get
                Return Me.cantidadField
            End Get
            Set
                Me.cantidadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DescripBienes() As String
            Get
                Return Me.descripBienesField
            End Get
            Set
                Me.descripBienesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaSustitucion() As String
            Get
                Return Me.fechaSustitucionField
            End Get
            Set
                Me.fechaSustitucionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class VentaBienesConsignaType
        
        ''' <summary>
        ''' Members are written in declaration order. When editing, keep that order matching the
        ''' schema sequence.
        ''' </summary>
        Private infoExpedicionRecepcionField As InfoExpedicionRecepcionType
        
        ''' <summary>
        ''' Nested reference to an initial record. Nothing leaves the IdRegistroExpInicial block out
        ''' entirely.
        ''' </summary>
        Private idRegistroExpInicialField As IdRegistroExpInicialType
        
        Private destinoFinalExpedRecepField As DestinoFinalExpedRecepType
        
        ''' <summary>
        ''' Free-form external reference, written as given with no format or length check.
        ''' </summary>
        Private refExternaField As String
        
        Private numRegistroAcuerdoFacturacionField As String
        
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
        
        Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType
        
        ''' <summary>
        ''' Controls whether RegPrevioGGEEoREDEMEoCompetencia is written. False leaves it out even
        ''' if a value was assigned.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property InfoExpedicionRecepcion() As InfoExpedicionRecepcionType
            Get
                Return Me.infoExpedicionRecepcionField
            End Get
            Set
                Me.infoExpedicionRecepcionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IdRegistroExpInicial() As IdRegistroExpInicialType
            Get
                Return Me.idRegistroExpInicialField
            End Get
            Set
                Me.idRegistroExpInicialField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DestinoFinalExpedRecep() As DestinoFinalExpedRecepType
            Get
                Return Me.destinoFinalExpedRecepField
            End Get
            Set
                Me.destinoFinalExpedRecepField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set
                Me.refExternaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaField
            End Get
            Set
                Me.regPrevioGGEEoREDEMEoCompetenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RegPrevioGGEEoREDEMEoCompetenciaSpecified() As Boolean
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified
            End Get
            Set
                ' Setting False drops the element on the next write but keeps the stored value.
                ' Setting True again later brings that old value back into the output.
                Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class PersonaFisicaJuridicaUnicaESType
        
        ''' <summary>
        ''' A party with a plain NIF string and no IDOtro choice. LRCobrosMetalicoType,
        ''' VentaBienesConsignaType and the insurance and cash collection response types in this
        ''' file use it for EntidadSucedida.
        ''' </summary>
        Private nombreRazonField As String
        
        ''' <summary>
        ''' The NIF text is not validated or normalized. Nothing leaves the NIF element out, while
        ''' NombreRazon is still written if set.
        ''' </summary>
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class DepositoType
        
        ''' <summary>
        ''' The depositary uses the shared party type, so its identification follows the
        ''' NIF-or-IDOtro rules of PersonaFisicaJuridicaType.
        ''' </summary>
        Private depositarioField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' The warehouse address is a single free-text string. No structure such as street or
        ''' postcode is enforced.
        ''' </summary>
        Private direccionAlmacenField As String
        
        '''<remarks/>
        Public Property Depositario() As PersonaFisicaJuridicaType
            Get
                Return Me.depositarioField
            End Get
            Set
                Me.depositarioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DireccionAlmacen() As String
            Get
                Return Me.direccionAlmacenField
            End Get
            Set
                Me.direccionAlmacenField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RespuestaVentaBienesConsignaType", [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaVentaBienesConsignaType1
        
        ''' <summary>
        ''' TypeName fixes the XML type name as RespuestaVentaBienesConsignaType, whatever the CLR
        ''' class is called. Renaming the class does not change the wire format. Removing TypeName
        ''' would make the serializer use the class name, suffix included.
        ''' </summary>
        Private claveDeclaranteField As TipoClaveDeclaranteType
        
        ''' <summary>
        ''' Members of this block are written and read in property order: ClaveDeclarante,
        ''' TipoOperacion, Contraparte, SustitutoDestinatarioInicial, Deposito, then
        ''' OperacionIntracomunitaria.
        ''' </summary>
        Private tipoOperacionField As TipoOperacionType
        
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' This is a separate PersonaFisicaJuridicaType slot from Contraparte. Assigning the same
        ''' object to both makes later edits show up in both elements.
        ''' </summary>
        Private sustitutoDestinatarioInicialField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Nothing omits the Deposito block, including its depositary and address.
        ''' </summary>
        Private depositoField As DepositoType
        
        ''' <summary>
        ''' Reuses VentaBienesConsignaType from the SuministroInformacion namespace, so its children
        ''' stay in that namespace inside this response.
        ''' </summary>
        Private operacionIntracomunitariaField As VentaBienesConsignaType
        
        '''<remarks/>
        Public Property ClaveDeclarante() As TipoClaveDeclaranteType
            Get
                Return Me.claveDeclaranteField
            End Get
            Set
                Me.claveDeclaranteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TipoOperacion() As TipoOperacionType
            Get
                Return Me.tipoOperacionField
            End Get
            Set
                Me.tipoOperacionField = value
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
        Public Property SustitutoDestinatarioInicial() As PersonaFisicaJuridicaType
            Get
                Return Me.sustitutoDestinatarioInicialField
            End Get
            Set
                Me.sustitutoDestinatarioInicialField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Deposito() As DepositoType
            Get
                Return Me.depositoField
            End Get
            Set
                Me.depositoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OperacionIntracomunitaria() As VentaBienesConsignaType
            Get
                Return Me.operacionIntracomunitariaField
            End Get
            Set
                Me.operacionIntracomunitariaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaVentaBienesConsignaType
        
        ''' <summary>
        ''' Identifies the stored record by year, period and IdRegistro, each held exactly as the
        ''' service returned it.
        ''' </summary>
        Private idRegistroDeclaradoField As IdRegistroDeclaradoType
        
        ''' <summary>
        ''' Code uses the suffixed class name RespuestaVentaBienesConsignaType1, while the XML
        ''' schema type is RespuestaVentaBienesConsignaType. The element itself is named
        ''' DatosVentaBienesConsigna, from this property.
        ''' </summary>
        Private datosVentaBienesConsignaField As RespuestaVentaBienesConsignaType1
        
        ''' <summary>
        ''' Private field names matter only to formatters that honour SerializableAttribute, which
        ''' store fields by name. XmlSerializer reads and writes through the public properties
        ''' instead.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        ''' <summary>
        ''' This status block type is shared with the insurance, travel agency and cash collection
        ''' responses. Changing it changes all four.
        ''' </summary>
        Private estadoVentaBienesConsignaField As EstadoFactura2Type
        
        '''<remarks/>
        Public Property IdRegistroDeclarado() As IdRegistroDeclaradoType
            Get
                ' Each part of the identifier is held as returned. Matching a local record against
                ' it means comparing Ejercicio and IdRegistro as text, not as numbers.
                Return Me.idRegistroDeclaradoField
            End Get
            Set
                Me.idRegistroDeclaradoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DatosVentaBienesConsigna() As RespuestaVentaBienesConsignaType1
            Get
                Return Me.datosVentaBienesConsignaField
            End Get
            Set
                Me.datosVentaBienesConsignaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstadoVentaBienesConsigna() As EstadoFactura2Type
            Get
                ' Nothing here means the response carried no status element at all. That is not
                ' the same as a status block whose CodigoErrorRegistro is Nothing.
                Return Me.estadoVentaBienesConsignaField
            End Get
            Set
                Me.estadoVentaBienesConsignaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class IdRegistroDeclaradoType
        
        ''' <summary>
        ''' No constructor is declared, so the public parameterless one that XmlSerializer needs is
        ''' supplied automatically. Adding a constructor with parameters without also keeping a
        ''' parameterless one would stop the type from being deserialized.
        ''' </summary>
        Private ejercicioField As String
        
        Private periodoField As TipoPeriodoType
        
        ''' <summary>
        ''' IdRegistro text as issued. Treat it as an opaque key and keep it exactly as received.
        ''' </summary>
        Private idRegistroField As String
        
        '''<remarks/>
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IdRegistro() As String
            Get
                Return Me.idRegistroField
            End Get
            Set
                Me.idRegistroField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class EstadoFactura2Type
        
        ''' <summary>
        ''' Time of the last change, kept as text exactly as received. Parse it with an explicit
        ''' format before comparing it with local times.
        ''' </summary>
        Private timestampUltimaModificacionField As String
        
        ''' <summary>
        ''' The element name EstadoRegistro comes from this property, not from the suffixed type
        ''' name, so the suffix does not appear in the XML.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType1
        
        ''' <summary>
        ''' DataType "integer" maps the schema's unbounded xs:integer to text, so an error code of
        ''' any length fits without overflow. Compare codes as strings, or parse them into a type
        ''' wide enough. Nothing means the element was absent.
        ''' </summary>
        Private codigoErrorRegistroField As String
        
        ''' <summary>
        ''' Error description text. Each of the error members is Nothing when its own element is
        ''' absent.
        ''' </summary>
        Private descripcionErrorRegistroField As String
        
        '''<remarks/>
        Public Property TimestampUltimaModificacion() As String
            Get
                ' Stepping into this getter in the debugger passes straight over it, because the
                ' class carries DebuggerStepThroughAttribute.
                Return Me.timestampUltimaModificacionField
            End Get
            Set
                Me.timestampUltimaModificacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType1
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                ' Example: codes "00123" and "123" differ as strings but stand for the same
                ' integer. If padding can vary, parse both, for instance with BigInteger.Parse,
                ' before comparing.
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RespuestaOperacionesSegurosType", [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaOperacionesSegurosType1
        
        ''' <summary>
        ''' As above, the XML type name is RespuestaOperacionesSegurosType. It is set by TypeName,
        ''' not taken from this class name.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' The insurance block adds ClaveOperacion between Contraparte and ImporteTotal. That is
        ''' its only member difference from RespuestaCobrosMetalicoType.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType
        
        ''' <summary>
        ''' Amount text, written and read unchanged, with the same culture concerns as the other
        ''' ImporteTotal members.
        ''' </summary>
        Private importeTotalField As String
        
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
        
        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                ' These classes are Partial, so another file can add members to them. Any public
                ' read-write property added that way is picked up by XmlSerializer and written
                ' too, unless it is marked XmlIgnore.
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set
                Me.claveOperacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set
                Me.importeTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaOperacionesSegurosType
        
        ''' <summary>
        ''' The data, presentation and status blocks are read independently. Any of them is Nothing
        ''' when its element is absent.
        ''' </summary>
        Private datosOperacionesSegurosField As RespuestaOperacionesSegurosType1
        
        Private datosPresentacionField As DatosPresentacion2Type
        
        Private estadoOperacionesSegurosField As EstadoFactura2Type
        
        '''<remarks/>
        Public Property DatosOperacionesSeguros() As RespuestaOperacionesSegurosType1
            Get
                Return Me.datosOperacionesSegurosField
            End Get
            Set
                Me.datosOperacionesSegurosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstadoOperacionesSeguros() As EstadoFactura2Type
            Get
                Return Me.estadoOperacionesSegurosField
            End Get
            Set
                Me.estadoOperacionesSegurosField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaAgenciasViajesType
        
        ''' <summary>
        ''' The travel agency data reuses RespuestaCobrosMetalicoType, the cash collection shape;
        ''' only the element name DatosAgenciasViajes differs. Any change to that type alters both
        ''' responses.
        ''' </summary>
        Private datosAgenciasViajesField As RespuestaCobrosMetalicoType
        
        ''' <summary>
        ''' Presentation data for the travel agency record, in the same shape as the other response
        ''' records.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        Private estadoAgenciasViajesField As EstadoFactura2Type
        
        '''<remarks/>
        Public Property DatosAgenciasViajes() As RespuestaCobrosMetalicoType
            Get
                Return Me.datosAgenciasViajesField
            End Get
            Set
                Me.datosAgenciasViajesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstadoAgenciasViajes() As EstadoFactura2Type
            Get
                Return Me.estadoAgenciasViajesField
            End Get
            Set
                Me.estadoAgenciasViajesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaCobrosMetalicoType
        
        ''' <summary>
        ''' Has the same members as LRCobrosMetalicoType, but it sits in the RespuestaConsultaLR
        ''' namespace and lacks the RegistroAlvirio base, so its child elements are qualified
        ''' differently. The two types cannot stand in for each other when serializing.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Amount text, handled the same way as ImporteTotal in LRCobrosMetalicoType: no parsing
        ''' and no culture formatting.
        ''' </summary>
        Private importeTotalField As String
        
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
        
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
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set
                Me.importeTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaCobrosMetalicoType
        
        ''' <summary>
        ''' The data, presentation and status blocks are each optional. Nothing means that element
        ''' was absent from the response.
        ''' </summary>
        Private datosCobroMetalicoField As RespuestaCobrosMetalicoType
        
        Private datosPresentacionField As DatosPresentacion2Type
        
        Private estadoCobroMetalicoField As EstadoFactura2Type
        
        '''<remarks/>
        Public Property DatosCobroMetalico() As RespuestaCobrosMetalicoType
            Get
                ' Shares RespuestaCobrosMetalicoType with DatosAgenciasViajes, so one helper can
                ' read both the cash and the travel agency data.
                Return Me.datosCobroMetalicoField
            End Get
            Set
                Me.datosCobroMetalicoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstadoCobroMetalico() As EstadoFactura2Type
            Get
                Return Me.estadoCobroMetalicoField
            End Get
            Set
                Me.estadoCobroMetalicoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaDetOperIntracomunitariaType
        
        ''' <summary>
        ''' Despite the plural name, this is a single OperacionIntracomunitariaType element, not a
        ''' list.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        Private detOperIntracomunitariasField As OperacionIntracomunitariaType
        
        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                ' Counterparty of the intra-community detail, using the shared party type with its
                ' NIF-or-IDOtro choice.
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DetOperIntracomunitarias() As OperacionIntracomunitariaType
            Get
                ' Nothing when the response omitted the DetOperIntracomunitarias element.
                Return Me.detOperIntracomunitariasField
            End Get
            Set
                Me.detOperIntracomunitariasField = value
            End Set
        End Property
    End Class
    
End Namespace
