' Maps XML response documents onto plain classes that System.Xml.Serialization.XmlSerializer fills
' on reading and reads on writing. Batch classes carry batch-level data and a flat run of
' RespuestaLinea elements. RespuestaComunAltaType and its RespuestaLR subclasses hold a header, a
' CSV string, presentation data and a send status; the RespuestaLRBaja classes inherit
' RespuestaComunBajaType instead. Each line class holds identifying data, a record status, an
' error code and text, a CSV string and an optional RegistroDuplicado block. None of the classes
' contains logic, so the serializer attributes carry every rule that matters: namespaces, element
' names, data types and member declaration order.
Namespace alvirioArabaServiceOpTributarias
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRBajaOComunitariasType
        Inherits RespuestaComunBajaType
        
        ''' <summary>
        ''' Holds the per-line results of the batch. The field stays Nothing until the setter or the
        ''' serializer assigns an array, so callers must check it before looping over it.
        ''' </summary>
        Private respuestaLineaField() As RespuestaComunitariaBajaType
        
        ''' <summary>
        ''' Because the attribute names the element and sits on an array, each item is written as
        ''' its own RespuestaLinea element directly inside the batch element, with no wrapping list
        ''' element. For example, three items produce three sibling RespuestaLinea elements, placed
        ''' after the elements inherited from RespuestaComunBajaType, since XmlSerializer writes
        ''' base-class members first. Nothing or a zero-length array produces no RespuestaLinea
        ''' element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaComunitariaBajaType()
            Get
                ' Returns the stored array itself rather than a copy, so a caller that changes an
                ' element changes this object's data.
                Return Me.respuestaLineaField
            End Get
            Set
                ' Stores the caller's array reference without copying it or checking for Nothing
                ' entries. Later edits to that array therefore show through this property.
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRBajaBienesInversionType
        Inherits RespuestaComunBajaType
        
        ''' <summary>
        ''' Same RespuestaLinea element name as the other batch classes. Only the item type differs,
        ''' and it decides which class the serializer builds for each RespuestaLinea it reads.
        ''' </summary>
        Private respuestaLineaField() As RespuestaBienBajaType
        
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaBienBajaType()
            Get
                ' Hands back the live array; an empty response can leave this Nothing.
                Return Me.respuestaLineaField
            End Get
            Set
                ' No copy is taken, and the caller's array becomes shared with this object.
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRBajaFRecibidasType
        Inherits RespuestaComunBajaType
        
        ''' <summary>
        ''' Lines here are RespuestaRecibidaBajaType. That class must stay in the
        ''' RespuestaSuministro.xsd namespace, or its child elements will not match on reading.
        ''' </summary>
        Private respuestaLineaField() As RespuestaRecibidaBajaType
        
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaRecibidaBajaType()
            Get
                ' Returns the stored reference unchanged.
                Return Me.respuestaLineaField
            End Get
            Set
                ' Assigns the reference only; nothing here checks or counts the lines.
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRBajaFEmitidasType
        Inherits RespuestaComunBajaType
        
        ''' <summary>
        ''' Lines are RespuestaExpedidaBajaType, one per RespuestaLinea element in document order.
        ''' </summary>
        Private respuestaLineaField() As RespuestaExpedidaBajaType
        
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaExpedidaBajaType()
            Get
                ' The getter returns the same array instance on every call.
                Return Me.respuestaLineaField
            End Get
            Set
                ' Replacing the array drops the old one entirely; the setter does not merge it
                ' with the new one.
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRBajaFRecibidasPagosType
        Inherits RespuestaComunBajaType
        
        ''' <summary>
        ''' Unlike the four batch classes above, whose line types are named ...BajaType, this
        ''' batch's lines are RespuestaRecibidaPagoType. Code that handles these lines cannot reuse
        ''' a handler written for RespuestaRecibidaBajaType.
        ''' </summary>
        Private respuestaLineaField() As RespuestaRecibidaPagoType
        
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaRecibidaPagoType()
            Get
                ' Returns the stored lines as is.
                Return Me.respuestaLineaField
            End Get
            Set
                ' Stores the reference, so a caller that reuses the array afterwards alters this
                ' batch.
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class SuministroInformacionBaja
        
        ''' <summary>
        ''' The only member is the header, of type CabeceraAlvirioBaja, which is a different type
        ''' from the CabeceraAlvirio held by RespuestaComunAltaType. A header from one kind of batch
        ''' cannot be assigned to the other without copying it field by field.
        ''' </summary>
        Private cabeceraField As CabeceraAlvirioBaja
        
        ''' <summary>
        ''' Without an XmlElement attribute the element is named Cabecera and is qualified in the
        ''' SuministroInformacion.xsd namespace given on this class.
        ''' </summary>
        Public Property Cabecera() As CabeceraAlvirioBaja
            Get
                ' Nothing until it is set or read from XML.
                Return Me.cabeceraField
            End Get
            Set
                ' Stores the header reference; later changes to that header object show up here.
                Me.cabeceraField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaVentaBienesConsignaType

        ''' <summary>
        ''' Identifies the record through IdRegistroDeclaradoType instead of the IDFactura member
        ''' that the invoice line classes use. Code that matches lines to submitted records needs a
        ''' separate path for this line type.
        ''' </summary>
        Private idRegistroDeclaradoField As IdRegistroDeclaradoType

        ''' <summary>
        ''' Held as free text; nothing here checks its format or length. A Nothing value is omitted
        ''' from the written XML.
        ''' </summary>
        Private refExternaField As String

        ''' <summary>
        ''' Per-line status of type EstadoRegistroType. The RegistroDuplicado block uses a different
        ''' status type for the same idea.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        ''' <summary>
        ''' Error code text backing an xs:integer element; see the property attribute for why it is
        ''' a String.
        ''' </summary>
        Private codigoErrorRegistroField As String

        ''' <summary>
        ''' Error description text; Nothing when the response carries none.
        ''' </summary>
        Private descripcionErrorRegistroField As String

        ''' <summary>
        ''' Per-line CSV string, separate from the batch-level CSV on RespuestaComunAltaType.
        ''' </summary>
        Private cSVField As String

        ''' <summary>
        ''' Stays Nothing when the response has no RegistroDuplicado element, so check it before
        ''' reading its members.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType

        ''' <summary>
        ''' The properties are written in declaration order: IdRegistroDeclarado, RefExterna,
        ''' EstadoRegistro, CodigoErrorRegistro, DescripcionErrorRegistro, CSV, RegistroDuplicado.
        ''' Reordering them changes the element order in the output.
        ''' </summary>
        Public Property IdRegistroDeclarado() As IdRegistroDeclaradoType
            Get
                ' Returns the identifier object itself, not a copy.
                Return Me.idRegistroDeclaradoField
            End Get
            Set
                ' Stores the identifier reference without validation.
                Me.idRegistroDeclaradoField = value
            End Set
        End Property

        ''' <summary>
        ''' The element name RefExterna comes from the property name, so renaming the property
        ''' renames the element.
        ''' </summary>
        Public Property RefExterna() As String
            Get
                ' Returns the stored text unchanged.
                Return Me.refExternaField
            End Get
            Set
                ' Accepts any string, including Nothing or an empty one.
                Me.refExternaField = value
            End Set
        End Property

        ''' <summary>
        ''' The element name comes from the property name, as it does for every unattributed member
        ''' here.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                ' Returns the status last set or read.
                Return Me.estadoRegistroField
            End Get
            Set
                ' Stores the status without checks.
                Me.estadoRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' DataType integer keeps the xs:integer value as text, so no Integer or Long range limit
        ''' applies and no numeric conversion takes place. Codes must be compared by parsing: for
        ''' example "0042" and "42" differ as strings but are the same number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                ' Returns the text exactly as read, including any leading zeros or sign.
                Return Me.codigoErrorRegistroField
            End Get
            Set
                ' Stores the text as given.
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' Element name DescripcionErrorRegistro, taken from the property.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns the description, or Nothing when none was sent.
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                ' Stores the text unchanged.
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' The element is named CSV after the property, so its casing must stay as written.
        ''' </summary>
        Public Property CSV() As String
            Get
                ' Returns the stored string.
                Return Me.cSVField
            End Get
            Set
                ' Stores the value; this class does not check its format.
                Me.cSVField = value
            End Set
        End Property

        ''' <summary>
        ''' Setting Nothing omits the RegistroDuplicado element when writing.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                ' Returns the nested block, which may be Nothing.
                Return Me.registroDuplicadoField
            End Get
            Set
                ' Stores the reference to the nested block.
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Partial Public Class RegistroDuplicadoType
        Inherits Object

        ''' <summary>
        ''' This status is an EstadoRegistroALVIRIOType, not the EstadoRegistroType used on the response
        ''' lines. The status of a line and the status of its duplicated record therefore cannot be
        ''' assigned to each other or compared directly. This class is also typed in the
        ''' SuministroInformacion.xsd namespace, unlike the RespuestaSuministro.xsd lines that hold
        ''' it. Its child elements are matched in that namespace. A different namespace here would
        ''' make the serializer skip them as unknown elements, and every field would be left at
        ''' Nothing or its default.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType

        ''' <summary>
        ''' Error code of the duplicated record, kept apart from the error code of the line that
        ''' holds this block.
        ''' </summary>
        Private codigoErrorRegistroField As String

        ''' <summary>
        ''' Description that goes with the code above; Nothing when absent.
        ''' </summary>
        Private descripcionErrorRegistroField As String

        ''' <summary>
        ''' Element name EstadoRegistro, qualified in SuministroInformacion.xsd because of this
        ''' class's namespace.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType
            Get
                ' Returns the stored status.
                Return Me.estadoRegistroField
            End Get
            Set
                ' Stores the status without checks.
                Me.estadoRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' Same integer-as-text rule as the line error codes: parse both values before comparing
        ''' them numerically.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                ' Returns the raw text.
                Return Me.codigoErrorRegistroField
            End Get
            Set
                ' Stores the raw text.
                Me.codigoErrorRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' Element name DescripcionErrorRegistro, taken from the property.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns the description or Nothing.
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                ' Stores the text as given.
                Me.descripcionErrorRegistroField = Value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaOperacionesSegurosType
        
        ''' <summary>
        ''' Each line class here owns its own PeriodoLiquidacion class. The four period classes have
        ''' the same shape, but they are distinct types and cannot be assigned to one another.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaOperacionesSegurosTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Counterpart typed PersonaFisicaJuridicaType, which is not the
        ''' PersonaFisicaJuridicaESType used for the header's Titular.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' ClaveOperacion appears only on this line type among the period-based lines, which is how
        ''' its XML differs from RespuestaAgenciasViajesType.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType
        
        ''' <summary>
        ''' Per-line status as an EstadoRegistroType.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType
        
        ''' <summary>
        ''' Text form of the xs:integer error code.
        ''' </summary>
        Private codigoErrorRegistroField As String
        
        ''' <summary>
        ''' Error text; Nothing when absent.
        ''' </summary>
        Private descripcionErrorRegistroField As String
        
        ''' <summary>
        ''' Line-level CSV string.
        ''' </summary>
        Private cSVField As String
        
        ''' <summary>
        ''' Nothing unless the response includes a duplicate block.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType
        
        ''' <summary>
        ''' Element order follows declaration order: PeriodoLiquidacion, Contraparte,
        ''' ClaveOperacion, then the status and error members, CSV and RegistroDuplicado.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaOperacionesSegurosTypePeriodoLiquidacion
            Get
                ' Returns the nested period object, which may be Nothing.
                Return Me.periodoLiquidacionField
            End Get
            Set
                ' Stores the period reference.
                Me.periodoLiquidacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named Contraparte after the property.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                ' Returns the stored counterpart.
                Return Me.contraparteField
            End Get
            Set
                ' Stores the counterpart reference without copying it.
                Me.contraparteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Moving this property changes where ClaveOperacion appears among its sibling elements.
        ''' </summary>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                ' Returns the stored key.
                Return Me.claveOperacionField
            End Get
            Set
                ' Stores the key as given.
                Me.claveOperacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element name EstadoRegistro.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                ' Returns the status.
                Return Me.estadoRegistroField
            End Get
            Set
                ' Stores the status.
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' String rather than a numeric type, so an xs:integer value of any length fits.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                ' Returns the code text as read.
                Return Me.codigoErrorRegistroField
            End Get
            Set
                ' Stores the code text.
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named after the property.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns the description.
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                ' Stores the description.
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named CSV.
        ''' </summary>
        Public Property CSV() As String
            Get
                ' Returns the stored CSV string.
                Return Me.cSVField
            End Get
            Set
                ' Stores the value.
                Me.cSVField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional nested block; Nothing omits it from the output.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                ' Returns the block or Nothing.
                Return Me.registroDuplicadoField
            End Get
            Set
                ' Stores the block reference.
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaOperacionesSegurosTypePeriodoLiquidacion
        
        ''' <summary>
        ''' AnonymousType marks this class as the inline content of its owner's PeriodoLiquidacion
        ''' element, with no schema type name of its own. Ejercicio is free text, and nothing here
        ''' checks that it is numeric.
        ''' </summary>
        Private ejercicioField As String
        
        ''' <summary>
        ''' Period value of type TipoPeriodoType, written after Ejercicio because it is declared
        ''' after it.
        ''' </summary>
        Private periodoField As TipoPeriodoType
        
        ''' <summary>
        ''' Element name Ejercicio, taken from the property.
        ''' </summary>
        Public Property Ejercicio() As String
            Get
                ' Returns the text as read.
                Return Me.ejercicioField
            End Get
            Set
                ' Stores any string, including Nothing.
                Me.ejercicioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element name Periodo.
        ''' </summary>
        Public Property Periodo() As TipoPeriodoType
            Get
                ' Returns the stored period.
                Return Me.periodoField
            End Get
            Set
                ' Stores the period.
                Me.periodoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaAgenciasViajesType
        
        ''' <summary>
        ''' Same shape as RespuestaOperacionesSegurosType except that it has no ClaveOperacion, so
        ''' the two line types cannot share deserialized instances.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaAgenciasViajesTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Counterpart typed PersonaFisicaJuridicaType.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Per-line status.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType
        
        ''' <summary>
        ''' Integer error code held as text.
        ''' </summary>
        Private codigoErrorRegistroField As String
        
        ''' <summary>
        ''' Error description.
        ''' </summary>
        Private descripcionErrorRegistroField As String
        
        ''' <summary>
        ''' Line-level CSV string.
        ''' </summary>
        Private cSVField As String
        
        ''' <summary>
        ''' Nothing when no duplicate block is present.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType
        
        ''' <summary>
        ''' Declaration order sets element order: PeriodoLiquidacion, Contraparte, EstadoRegistro,
        ''' CodigoErrorRegistro, DescripcionErrorRegistro, CSV, RegistroDuplicado.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaAgenciasViajesTypePeriodoLiquidacion
            Get
                ' Returns the period, possibly Nothing.
                Return Me.periodoLiquidacionField
            End Get
            Set
                ' Stores the period reference.
                Me.periodoLiquidacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named Contraparte.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                ' Returns the counterpart.
                Return Me.contraparteField
            End Get
            Set
                ' Stores the reference.
                Me.contraparteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named EstadoRegistro.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                ' Returns the status.
                Return Me.estadoRegistroField
            End Get
            Set
                ' Stores the status.
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text form of the xs:integer error code; parse it before comparing numerically.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                ' Returns the code text.
                Return Me.codigoErrorRegistroField
            End Get
            Set
                ' Stores the code text.
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named after the property.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns the description.
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                ' Stores the description.
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named CSV.
        ''' </summary>
        Public Property CSV() As String
            Get
                ' Returns the CSV string.
                Return Me.cSVField
            End Get
            Set
                ' Stores the value.
                Me.cSVField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional duplicate block.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                ' Returns the block or Nothing.
                Return Me.registroDuplicadoField
            End Get
            Set
                ' Stores the block reference.
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaAgenciasViajesTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Anonymous period content for the RespuestaAgenciasViajesType line; Ejercicio is
        ''' unchecked text.
        ''' </summary>
        Private ejercicioField As String
        
        ''' <summary>
        ''' Period value, written after Ejercicio.
        ''' </summary>
        Private periodoField As TipoPeriodoType
        
        ''' <summary>
        ''' Element name Ejercicio.
        ''' </summary>
        Public Property Ejercicio() As String
            Get
                ' Returns the text.
                Return Me.ejercicioField
            End Get
            Set
                ' Stores the text.
                Me.ejercicioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element name Periodo.
        ''' </summary>
        Public Property Periodo() As TipoPeriodoType
            Get
                ' Returns the period.
                Return Me.periodoField
            End Get
            Set
                ' Stores the period.
                Me.periodoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaMetalicoType
        
        ''' <summary>
        ''' Same member set and order as RespuestaAgenciasViajesType, but a separate type with its
        ''' own period class.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaMetalicoTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Counterpart typed PersonaFisicaJuridicaType.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Per-line status.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType
        
        ''' <summary>
        ''' Integer error code as text.
        ''' </summary>
        Private codigoErrorRegistroField As String
        
        ''' <summary>
        ''' Error description.
        ''' </summary>
        Private descripcionErrorRegistroField As String
        
        ''' <summary>
        ''' Line-level CSV string.
        ''' </summary>
        Private cSVField As String
        
        ''' <summary>
        ''' Nothing when no duplicate block is present.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType
        
        ''' <summary>
        ''' Declaration order is the element order written for this line.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaMetalicoTypePeriodoLiquidacion
            Get
                ' Returns the period, possibly Nothing.
                Return Me.periodoLiquidacionField
            End Get
            Set
                ' Stores the period.
                Me.periodoLiquidacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named Contraparte.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                ' Returns the counterpart.
                Return Me.contraparteField
            End Get
            Set
                ' Stores the reference.
                Me.contraparteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named EstadoRegistro.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                ' Returns the status.
                Return Me.estadoRegistroField
            End Get
            Set
                ' Stores the status.
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' String keeps the xs:integer value free of numeric range limits.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                ' Returns the code text.
                Return Me.codigoErrorRegistroField
            End Get
            Set
                ' Stores the code text.
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named after the property.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns the description.
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                ' Stores the description.
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named CSV.
        ''' </summary>
        Public Property CSV() As String
            Get
                ' Returns the CSV string.
                Return Me.cSVField
            End Get
            Set
                ' Stores the value.
                Me.cSVField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional duplicate block.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                ' Returns the block or Nothing.
                Return Me.registroDuplicadoField
            End Get
            Set
                ' Stores the block reference.
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaMetalicoTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Anonymous period content for the RespuestaMetalicoType line; Ejercicio is free text.
        ''' </summary>
        Private ejercicioField As String
        
        ''' <summary>
        ''' Period value, written after Ejercicio.
        ''' </summary>
        Private periodoField As TipoPeriodoType
        
        ''' <summary>
        ''' Element name Ejercicio.
        ''' </summary>
        Public Property Ejercicio() As String
            Get
                ' Returns the text.
                Return Me.ejercicioField
            End Get
            Set
                ' Stores the text.
                Me.ejercicioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element name Periodo.
        ''' </summary>
        Public Property Periodo() As TipoPeriodoType
            Get
                ' Returns the period.
                Return Me.periodoField
            End Get
            Set
                ' Stores the period.
                Me.periodoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaComunitariaType
        
        ''' <summary>
        ''' Identifies the line by an IDFacturaComunitariaType, the same identifier type that
        ''' RespuestaBienType uses. Code that matches invoices across these two line types can
        ''' compare them directly.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType
        
        ''' <summary>
        ''' Free-text reference, omitted when Nothing.
        ''' </summary>
        Private refExternaField As String
        
        ''' <summary>
        ''' Per-line status.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType
        
        ''' <summary>
        ''' Integer error code as text.
        ''' </summary>
        Private codigoErrorRegistroField As String
        
        ''' <summary>
        ''' Error description.
        ''' </summary>
        Private descripcionErrorRegistroField As String
        
        ''' <summary>
        ''' Line-level CSV string.
        ''' </summary>
        Private cSVField As String
        
        ''' <summary>
        ''' Nothing when the response has no duplicate block.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType
        
        ''' <summary>
        ''' First element of the line, because this property is declared first.
        ''' </summary>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                ' Returns the identifier object itself.
                Return Me.iDFacturaField
            End Get
            Set
                ' Stores the identifier reference.
                Me.iDFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named RefExterna.
        ''' </summary>
        Public Property RefExterna() As String
            Get
                ' Returns the reference text.
                Return Me.refExternaField
            End Get
            Set
                ' Stores the text.
                Me.refExternaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named EstadoRegistro.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                ' Returns the status.
                Return Me.estadoRegistroField
            End Get
            Set
                ' Stores the status.
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text form of the xs:integer code.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                ' Returns the code text.
                Return Me.codigoErrorRegistroField
            End Get
            Set
                ' Stores the code text.
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named after the property.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns the description.
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                ' Stores the description.
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named CSV.
        ''' </summary>
        Public Property CSV() As String
            Get
                ' Returns the CSV string.
                Return Me.cSVField
            End Get
            Set
                ' Stores the value.
                Me.cSVField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional duplicate block.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                ' Returns the block or Nothing.
                Return Me.registroDuplicadoField
            End Get
            Set
                ' Stores the block reference.
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaBienType
        
        ''' <summary>
        ''' The only line class here that combines a period, an invoice identifier and an asset
        ''' identifier. Its element order starts PeriodoLiquidacion, IDFactura, IdentificacionBien,
        ''' RefExterna.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaBienTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Invoice identifier of the same type as on RespuestaComunitariaType.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType
        
        ''' <summary>
        ''' Asset identification held as unchecked text.
        ''' </summary>
        Private identificacionBienField As String
        
        ''' <summary>
        ''' Free-text reference.
        ''' </summary>
        Private refExternaField As String
        
        ''' <summary>
        ''' Per-line status.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType
        
        ''' <summary>
        ''' Integer error code as text.
        ''' </summary>
        Private codigoErrorRegistroField As String
        
        ''' <summary>
        ''' Error description.
        ''' </summary>
        Private descripcionErrorRegistroField As String
        
        ''' <summary>
        ''' Line-level CSV string.
        ''' </summary>
        Private cSVField As String
        
        ''' <summary>
        ''' Nothing when no duplicate block is present.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType
        
        ''' <summary>
        ''' Period object, written first.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaBienTypePeriodoLiquidacion
            Get
                ' Returns the period, possibly Nothing.
                Return Me.periodoLiquidacionField
            End Get
            Set
                ' Stores the period.
                Me.periodoLiquidacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named IDFactura, written second.
        ''' </summary>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                ' Returns the identifier.
                Return Me.iDFacturaField
            End Get
            Set
                ' Stores the identifier reference.
                Me.iDFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named IdentificacionBien.
        ''' </summary>
        Public Property IdentificacionBien() As String
            Get
                ' Returns the text.
                Return Me.identificacionBienField
            End Get
            Set
                ' Stores the text.
                Me.identificacionBienField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named RefExterna.
        ''' </summary>
        Public Property RefExterna() As String
            Get
                ' Returns the text.
                Return Me.refExternaField
            End Get
            Set
                ' Stores the text.
                Me.refExternaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named EstadoRegistro.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                ' Returns the status.
                Return Me.estadoRegistroField
            End Get
            Set
                ' Stores the status.
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' String keeps the xs:integer value exactly as received.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                ' Returns the code text.
                Return Me.codigoErrorRegistroField
            End Get
            Set
                ' Stores the code text.
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named after the property.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns the description.
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                ' Stores the description.
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named CSV.
        ''' </summary>
        Public Property CSV() As String
            Get
                ' Returns the CSV string.
                Return Me.cSVField
            End Get
            Set
                ' Stores the value.
                Me.cSVField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional duplicate block.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                ' Returns the block or Nothing.
                Return Me.registroDuplicadoField
            End Get
            Set
                ' Stores the block reference.
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaBienTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Anonymous period content for the RespuestaBienType line.
        ''' </summary>
        Private ejercicioField As String
        
        ''' <summary>
        ''' Period value, written after Ejercicio.
        ''' </summary>
        Private periodoField As TipoPeriodoType
        
        ''' <summary>
        ''' Element name Ejercicio.
        ''' </summary>
        Public Property Ejercicio() As String
            Get
                ' Returns the text.
                Return Me.ejercicioField
            End Get
            Set
                ' Stores the text.
                Me.ejercicioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element name Periodo.
        ''' </summary>
        Public Property Periodo() As TipoPeriodoType
            Get
                ' Returns the period.
                Return Me.periodoField
            End Get
            Set
                ' Stores the period.
                Me.periodoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaRecibidaType
        
        ''' <summary>
        ''' Identifier typed IDFacturaRecibidaType, which differs from the expedida and comunitaria
        ''' identifier types.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaType
        
        ''' <summary>
        ''' Free-text reference.
        ''' </summary>
        Private refExternaField As String
        
        ''' <summary>
        ''' Per-line status.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType
        
        ''' <summary>
        ''' Integer error code as text.
        ''' </summary>
        Private codigoErrorRegistroField As String
        
        ''' <summary>
        ''' Error description.
        ''' </summary>
        Private descripcionErrorRegistroField As String
        
        ''' <summary>
        ''' Line-level CSV string.
        ''' </summary>
        Private cSVField As String
        
        ''' <summary>
        ''' Nothing when no duplicate block is present.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType
        
        ''' <summary>
        ''' Written first.
        ''' </summary>
        Public Property IDFactura() As IDFacturaRecibidaType
            Get
                ' Returns the identifier.
                Return Me.iDFacturaField
            End Get
            Set
                ' Stores the reference.
                Me.iDFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named RefExterna.
        ''' </summary>
        Public Property RefExterna() As String
            Get
                ' Returns the text.
                Return Me.refExternaField
            End Get
            Set
                ' Stores the text.
                Me.refExternaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named EstadoRegistro.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                ' Returns the status.
                Return Me.estadoRegistroField
            End Get
            Set
                ' Stores the status.
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text form of the xs:integer code.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                ' Returns the code text.
                Return Me.codigoErrorRegistroField
            End Get
            Set
                ' Stores the code text.
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named after the property.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns the description.
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                ' Stores the description.
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named CSV.
        ''' </summary>
        Public Property CSV() As String
            Get
                ' Returns the CSV string.
                Return Me.cSVField
            End Get
            Set
                ' Stores the value.
                Me.cSVField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional duplicate block.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                ' Returns the block or Nothing.
                Return Me.registroDuplicadoField
            End Get
            Set
                ' Stores the block reference.
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaExpedidaType
        
        ''' <summary>
        ''' Identifier typed IDFacturaExpedidaType; otherwise the member set matches
        ''' RespuestaRecibidaType.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaType
        
        ''' <summary>
        ''' Free-text reference.
        ''' </summary>
        Private refExternaField As String
        
        ''' <summary>
        ''' Per-line status.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType
        
        ''' <summary>
        ''' Integer error code as text.
        ''' </summary>
        Private codigoErrorRegistroField As String
        
        ''' <summary>
        ''' Error description.
        ''' </summary>
        Private descripcionErrorRegistroField As String
        
        ''' <summary>
        ''' Line-level CSV string.
        ''' </summary>
        Private cSVField As String
        
        ''' <summary>
        ''' Nothing when no duplicate block is present.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType
        
        ''' <summary>
        ''' Written first.
        ''' </summary>
        Public Property IDFactura() As IDFacturaExpedidaType
            Get
                ' Returns the identifier.
                Return Me.iDFacturaField
            End Get
            Set
                ' Stores the reference.
                Me.iDFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named RefExterna.
        ''' </summary>
        Public Property RefExterna() As String
            Get
                ' Returns the text.
                Return Me.refExternaField
            End Get
            Set
                ' Stores the text.
                Me.refExternaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named EstadoRegistro.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                ' Returns the status.
                Return Me.estadoRegistroField
            End Get
            Set
                ' Stores the status.
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' String rather than a number, so leading zeros survive.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                ' Returns the code text.
                Return Me.codigoErrorRegistroField
            End Get
            Set
                ' Stores the code text.
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named after the property.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns the description.
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                ' Stores the description.
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named CSV.
        ''' </summary>
        Public Property CSV() As String
            Get
                ' Returns the CSV string.
                Return Me.cSVField
            End Get
            Set
                ' Stores the value.
                Me.cSVField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional duplicate block.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                ' Returns the block or Nothing.
                Return Me.registroDuplicadoField
            End Get
            Set
                ' Stores the block reference.
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRVentaBienesConsignaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRIMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLROComunitariasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRFRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRFEmitidasType))>  _
    Partial Public Class RespuestaComunAltaType
        
        ''' <summary>
        ''' The XmlInclude list lets a serializer built for this base type write a listed subclass
        ''' instance with an xsi:type naming it, and pick that subclass from xsi:type when reading.
        ''' A subclass not in the list fails when it is serialized through a base-typed reference.
        ''' This CSV string belongs to the whole batch, not to any line.
        ''' </summary>
        Private cSVField As String
        
        ''' <summary>
        ''' Presentation data for the batch; Nothing when it is absent.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacionType
        
        ''' <summary>
        ''' Header typed CabeceraAlvirio, whose children are qualified in the
        ''' SuministroInformacion.xsd namespace.
        ''' </summary>
        Private cabeceraField As CabeceraAlvirio
        
        ''' <summary>
        ''' Batch-level status of type EstadoEnvioType, kept apart from the EstadoRegistroType on
        ''' each line.
        ''' </summary>
        Private estadoEnvioField As EstadoEnvioType
        
        ''' <summary>
        ''' These four elements are written in declaration order before any subclass member, so
        ''' RespuestaLinea always follows EstadoEnvio.
        ''' </summary>
        Public Property CSV() As String
            Get
                ' Returns the batch CSV string.
                Return Me.cSVField
            End Get
            Set
                ' Stores the value.
                Me.cSVField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named DatosPresentacion.
        ''' </summary>
        Public Property DatosPresentacion() As DatosPresentacionType
            Get
                ' Returns the stored object.
                Return Me.datosPresentacionField
            End Get
            Set
                ' Stores the reference.
                Me.datosPresentacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named Cabecera.
        ''' </summary>
        Public Property Cabecera() As CabeceraAlvirio
            Get
                ' Returns the header, possibly Nothing.
                Return Me.cabeceraField
            End Get
            Set
                ' Stores the header reference.
                Me.cabeceraField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element named EstadoEnvio.
        ''' </summary>
        Public Property EstadoEnvio() As EstadoEnvioType
            Get
                ' Returns the status.
                Return Me.estadoEnvioField
            End Get
            Set
                ' Stores the status.
                Me.estadoEnvioField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class CabeceraAlvirio
        
        ''' <summary>
        ''' Members without an XmlElement attribute use the property name as the element name, so
        ''' renaming IDVersionAlvirio, Titular or TipoComunicacion changes the XML the serializer writes
        ''' and expects. Elements are written in property declaration order, which must stay in step
        ''' with the schema sequence. This class, like RegistroDuplicadoType, is typed in the
        ''' SuministroInformacion.xsd namespace, and its children are matched there.
        ''' </summary>
        Private iDVersionAlvirioField As VersionAlvirioType
        
        ''' <summary>
        ''' Holder typed PersonaFisicaJuridicaESType, which differs from the
        ''' PersonaFisicaJuridicaType used for line counterparts.
        ''' </summary>
        Private titularField As PersonaFisicaJuridicaESType
        
        ''' <summary>
        ''' Communication type key, written last.
        ''' </summary>
        Private tipoComunicacionField As ClaveTipoComunicacionType
        
        ''' <summary>
        ''' Written first, before Titular.
        ''' </summary>
        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                ' Returns the version value.
                Return Me.iDVersionAlvirioField
            End Get
            Set
                ' Stores the version value.
                Me.iDVersionAlvirioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written second.
        ''' </summary>
        Public Property Titular() As PersonaFisicaJuridicaESType
            Get
                ' Returns the holder.
                Return Me.titularField
            End Get
            Set
                ' Stores the holder reference.
                Me.titularField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written third.
        ''' </summary>
        Public Property TipoComunicacion() As ClaveTipoComunicacionType
            Get
                ' Returns the key.
                Return Me.tipoComunicacionField
            End Get
            Set
                ' Stores the key.
                Me.tipoComunicacionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRVentaBienesConsignaType
        Inherits RespuestaComunAltaType
        
        ''' <summary>
        ''' Lines of this batch are RespuestaVentaBienesConsignaType, which are identified by
        ''' IdRegistroDeclarado.
        ''' </summary>
        Private respuestaLineaField() As RespuestaVentaBienesConsignaType
        
        ''' <summary>
        ''' Each item becomes one RespuestaLinea element, placed after the four elements of
        ''' RespuestaComunAltaType.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaVentaBienesConsignaType()
            Get
                ' Returns the live array, possibly Nothing.
                Return Me.respuestaLineaField
            End Get
            Set
                ' Stores the caller's array without copying it.
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLROperacionesSegurosType
        Inherits RespuestaComunAltaType
        
        ''' <summary>
        ''' Lines are RespuestaOperacionesSegurosType, one per RespuestaLinea element.
        ''' </summary>
        Private respuestaLineaField() As RespuestaOperacionesSegurosType
        
        ''' <summary>
        ''' Flat repeated element with no wrapper; an empty or Nothing array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaOperacionesSegurosType()
            Get
                ' Returns the stored array.
                Return Me.respuestaLineaField
            End Get
            Set
                ' Stores the reference.
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRAgenciasViajesType
        Inherits RespuestaComunAltaType
        
        ''' <summary>
        ''' Lines are RespuestaAgenciasViajesType.
        ''' </summary>
        Private respuestaLineaField() As RespuestaAgenciasViajesType
        
        ''' <summary>
        ''' Each array item maps to one RespuestaLinea element, in array order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaAgenciasViajesType()
            Get
                ' Returns the stored array.
                Return Me.respuestaLineaField
            End Get
            Set
                ' Stores the reference.
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Partial Public Class RespuestaLRIMetalicoType
        Inherits RespuestaComunAltaType
        
        ''' <summary>
        ''' Lines are RespuestaMetalicoType.
        ''' </summary>
        Private respuestaLineaField() As RespuestaMetalicoType
        
        ''' <summary>
        ''' Same flat RespuestaLinea mapping as the other batch classes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaMetalicoType()
            Get
                ' Returns the stored array.
                Return Me.respuestaLineaField
            End Get
            Set
                ' Stores the reference.
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
End Namespace
