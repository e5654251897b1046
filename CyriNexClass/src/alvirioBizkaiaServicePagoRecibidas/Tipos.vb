' XSD types of this web reference that only a sibling reference held, with this agency's XML namespace.
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServicePagoRecibidas

    ''' <summary>
    ''' Capital-goods data held by RegistroRespuestaConsultaBienesType.DatosBienInversion. The class
    ''' has no XmlTypeAttribute, so its XML type name and namespace are left to serializer defaults
    ''' instead of being fixed here. All values, dates and percentages included, are text passed
    ''' through unchanged.
    ''' </summary>
    Public Class BienDeInversionType

        Private identificacionBienField As String

        ''' <summary>
        ''' A date kept as text. Nothing here parses or formats it, so the value read is exactly
        ''' what the reply contained.
        ''' </summary>
        Private fechaInicioUtilizacionField As String

        ''' <summary>
        ''' A percentage as text. No range check is applied, so a value outside 0–100 would pass
        ''' through untouched.
        ''' </summary>
        Private prorrataAnualDefinitivaField As String

        Private regularizacionAnualDeduccionField As String

        Private identificacionEntregaField As String

        Private regularizacionDeduccionEfectuadaField As String

        Private refExternaField As String

        Private numRegistroAcuerdoFacturacionField As String

        ''' <summary>
        ''' Name-plus-NIF party. The same type serves as EntidadSucedida throughout this file, and
        ''' Nothing omits the element.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set(value As String)
                Me.identificacionBienField = value
            End Set
        End Property

        Public Property FechaInicioUtilizacion() As String
            Get
                Return Me.fechaInicioUtilizacionField
            End Get
            Set(value As String)
                Me.fechaInicioUtilizacionField = value
            End Set
        End Property

        Public Property ProrrataAnualDefinitiva() As String
            Get
                Return Me.prorrataAnualDefinitivaField
            End Get
            Set(value As String)
                Me.prorrataAnualDefinitivaField = value
            End Set
        End Property

        Public Property RegularizacionAnualDeduccion() As String
            Get
                Return Me.regularizacionAnualDeduccionField
            End Get
            Set(value As String)
                Me.regularizacionAnualDeduccionField = value
            End Set
        End Property

        Public Property IdentificacionEntrega() As String
            Get
                Return Me.identificacionEntregaField
            End Get
            Set(value As String)
                Me.identificacionEntregaField = value
            End Set
        End Property

        Public Property RegularizacionDeduccionEfectuada() As String
            Get
                Return Me.regularizacionDeduccionEfectuadaField
            End Get
            Set(value As String)
                Me.regularizacionDeduccionEfectuadaField = value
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

        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set(value As String)
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property

        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Totals in the consultation reply for an invoice. They sit beside EstadoFactura in the issued
    ''' and received record types. Every sum is a string, so comparing one with an invoice's own
    ''' figures means parsing both first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class DatosDescuadreContraparteType
        
        ''' <summary>
        ''' Kept apart from SumBaseImponible; neither is derived from the other in this code.
        ''' </summary>
        Private sumBaseImponibleISPField As String
        
        Private sumBaseImponibleField As String
        
        Private sumCuotaField As String
        
        Private sumCuotaRecargoEquivalenciaField As String
        
        ''' <summary>
        ''' The overall total, also text. It is not checked against the sums above.
        ''' </summary>
        Private importeTotalField As String
        
        Public Property SumBaseImponibleISP() As String
            Get
                Return Me.sumBaseImponibleISPField
            End Get
            Set
                Me.sumBaseImponibleISPField = value
            End Set
        End Property
        
        Public Property SumBaseImponible() As String
            Get
                Return Me.sumBaseImponibleField
            End Get
            Set
                Me.sumBaseImponibleField = value
            End Set
        End Property
        
        Public Property SumCuota() As String
            Get
                Return Me.sumCuotaField
            End Get
            Set
                Me.sumCuotaField = value
            End Set
        End Property
        
        Public Property SumCuotaRecargoEquivalencia() As String
            Get
                Return Me.sumCuotaRecargoEquivalenciaField
            End Get
            Set
                Me.sumCuotaRecargoEquivalenciaField = value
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
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class DatosInmuebleType

        ''' <summary>
        ''' Property data: a situation enum and a cadastral reference. It appears as DetalleInmueble
        ''' items inside invoice replies and on its own in
        ''' RegistroRespuestaConsultaInmueblesAdicionalesType. SituacionInmueble has no Specified
        ''' flag, so it is always written.
        ''' </summary>
        Private situacionInmuebleField As SituacionInmuebleType

        Private referenciaCatastralField As String

        Public Property SituacionInmueble() As SituacionInmuebleType
            Get
                Return Me.situacionInmuebleField
            End Get
            Set
                Me.situacionInmuebleField = value
            End Set
        End Property

        Public Property ReferenciaCatastral() As String
            Get
                Return Me.referenciaCatastralField
            End Get
            Set
                Me.referenciaCatastralField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One payment or collection: date, amount, means and account text. The same shape goes out as
    ''' LRPagosEmitidasType.Pagos items and comes back as DatosPago or DatosCobro in consultation
    ''' records, so values read can be compared field by field with those sent.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Public Class DatosPagoCobroType

        ''' <summary>
        ''' The date is text. Whatever string is set is what the service receives.
        ''' </summary>
        Private fechaField As String

        ''' <summary>
        ''' The amount is sent verbatim. For example, "150.00" stays "150.00", and no separator or
        ''' rounding is applied here.
        ''' </summary>
        Private importeField As String

        ''' <summary>
        ''' With no Specified companion, Medio is always written, taking the enum's first member
        ''' when never assigned. Set it explicitly for every payment.
        ''' </summary>
        Private medioField As MedioPagoType

        ''' <summary>
        ''' Free-text account or means reference. Nothing omits the element.
        ''' </summary>
        Private cuenta_O_MedioField As String

        Public Property Fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set(ByVal value As String)
                Me.fechaField = value
            End Set
        End Property

        Public Property Importe() As String
            Get
                Return Me.importeField
            End Get
            Set(ByVal value As String)
                Me.importeField = value
            End Set
        End Property

        Public Property Medio() As MedioPagoType
            Get
                Return Me.medioField
            End Get
            Set(ByVal value As MedioPagoType)
                Me.medioField = value
            End Set
        End Property

        Public Property Cuenta_O_Medio() As String
            Get
                Return Me.cuenta_O_MedioField
            End Get
            Set(ByVal value As String)
                Me.cuenta_O_MedioField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Submission data used in consultation records. Besides NIF and timestamp it carries the CSV
    ''' string that DatosPresentacionType lacks.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Public Class DatosPresentacion2Type

        Private nIFPresentadorField As String

        ''' <summary>
        ''' The timestamp is kept as text and is not converted to a date.
        ''' </summary>
        Private timestampPresentacionField As String

        Private cSVField As String

        Public Property NIFPresentador() As String
            Get
                Return Me.nIFPresentadorField
            End Get
            Set(ByVal value As String)
                Me.nIFPresentadorField = value
            End Set
        End Property

        Public Property TimestampPresentacion() As String
            Get
                Return Me.timestampPresentacionField
            End Get
            Set(ByVal value As String)
                Me.timestampPresentacionField = value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class

	''' <summary>
	''' Two-field submission data used by RespuestaCobrosPagosType. With no XmlTypeAttribute, no
	''' namespace is fixed on the type itself.
	''' </summary>
	Public Class DatosPresentacionType
		Private nIFPresentadorField As String
		Private timestampPresentacionField As String
		Public Property NIFPresentador() As String
			Get
				' Plain storage. Both members are strings, and Nothing omits their elements.
				Return nIFPresentadorField
			End Get
			Set(ByVal value As String)
				nIFPresentadorField = value
			End Set
		End Property
		Public Property TimestampPresentacion() As String
			Get
				Return timestampPresentacionField
			End Get
			Set(ByVal value As String)
				timestampPresentacionField = value
			End Set
		End Property
	End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Partial Public Class DesgloseFacturaRecibidasType

        ''' <summary>
        ''' Received-invoice VAT breakdown with two lists. InversionSujetoPasivo holds five-field
        ''' details and DesgloseIVA holds seven-field details. Both wrap DetalleIVA items, so only
        ''' the wrapper name tells the lists apart in the XML.
        ''' </summary>
        Private inversionSujetoPasivoField() As DetalleIVARecibida2Type

        Private desgloseIVAField() As DetalleIVARecibidaType

        ''' <summary>
        ''' A Nothing array omits the InversionSujetoPasivo wrapper entirely. An empty array writes
        ''' the wrapper with no children.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=False)> _
        Public Property InversionSujetoPasivo() As DetalleIVARecibida2Type()
            Get
                Return Me.inversionSujetoPasivoField
            End Get
            Set(value As DetalleIVARecibida2Type())
                Me.inversionSujetoPasivoField = value
            End Set
        End Property

        ''' <summary>
        ''' Same wrapper rules for DesgloseIVA. Nothing entries inside the array are skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=False)> _
        Public Property DesgloseIVA() As DetalleIVARecibidaType()
            Get
                Return Me.desgloseIVAField
            End Get
            Set(value As DetalleIVARecibidaType())
                Me.desgloseIVAField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Rectified amounts of a corrective invoice, referenced by
    ''' FacturaRespuestaType.ImporteRectificacion. The class has no XmlTypeAttribute, and all three
    ''' values are text.
    ''' </summary>
    Public Class DesgloseRectificacionType

        Private baseRectificadaField As String

        Private cuotaRectificadaField As String

        ''' <summary>
        ''' The surcharge value is separate from CuotaRectificada; nothing sums or checks them.
        ''' </summary>
        Private cuotaRecargoRectificadoField As String

        Public Property BaseRectificada() As String
            Get
                Return Me.baseRectificadaField
            End Get
            Set(ByVal value As String)
                Me.baseRectificadaField = value
            End Set
        End Property

        Public Property CuotaRectificada() As String
            Get
                Return Me.cuotaRectificadaField
            End Get
            Set(ByVal value As String)
                Me.cuotaRectificadaField = value
            End Set
        End Property

        Public Property CuotaRecargoRectificado() As String
            Get
                Return Me.cuotaRecargoRectificadoField
            End Get
            Set(ByVal value As String)
                Me.cuotaRecargoRectificadoField = value
            End Set
        End Property
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class DetalleExentaType

        ''' <summary>
        ''' One exempt line. The cause is written only when CausaExencionSpecified is True, so
        ''' setting CausaExencion alone silently leaves it out of the XML.
        ''' </summary>
        Private causaExencionField As CausaExencionType

        Private causaExencionFieldSpecified As Boolean

        Private baseImponibleField As String

        Public Property CausaExencion() As CausaExencionType
            Get
                Return Me.causaExencionField
            End Get
            Set
                Me.causaExencionField = value
            End Set
        End Property

        ''' <summary>
        ''' Not an element itself. The serializer sets it True when CausaExencion was present in the
        ''' input. Example: cause assigned with the flag False, no element; with the flag True, the
        ''' element is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CausaExencionSpecified() As Boolean
            Get
                Return Me.causaExencionFieldSpecified
            End Get
            Set
                Me.causaExencionFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The exempt base as text. Nothing omits it.
        ''' </summary>
        Public Property BaseImponible() As String
            Get
                Return Me.baseImponibleField
            End Get
            Set
                Me.baseImponibleField = value
            End Set
        End Property
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class DetalleIVAEmitidaPrestacionType

        ''' <summary>
        ''' Three-field VAT line used in the Prestacion non-exempt block. It has no
        ''' equivalence-surcharge members, unlike DetalleIVAEmitidaType.
        ''' </summary>
        Private tipoImpositivoField As String

        Private baseImponibleField As String

        Private cuotaRepercutidaField As String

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

        Public Property CuotaRepercutida() As String
            Get
                Return Me.cuotaRepercutidaField
            End Get
            Set
                Me.cuotaRepercutidaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Partial Public Class DetalleIVARecibida2Type

        ''' <summary>
        ''' Five-field VAT line used by DesgloseFacturaRecibidasType.InversionSujetoPasivo. It is
        ''' DetalleIVARecibidaType without the two REAGYP members.
        ''' </summary>
        Private tipoImpositivoField As String

        Private baseImponibleField As String

        ''' <summary>
        ''' Stored as given. Nothing ties it to BaseImponible times TipoImpositivo, so the caller
        ''' keeps them consistent.
        ''' </summary>
        Private cuotaSoportadaField As String

        Private tipoRecargoEquivalenciaField As String

        Private cuotaRecargoEquivalenciaField As String

        Public Property TipoImpositivo() As String
            Get
                Return Me.tipoImpositivoField
            End Get
            Set(value As String)
                Me.tipoImpositivoField = value
            End Set
        End Property

        Public Property BaseImponible() As String
            Get
                Return Me.baseImponibleField
            End Get
            Set(value As String)
                Me.baseImponibleField = value
            End Set
        End Property

        Public Property CuotaSoportada() As String
            Get
                Return Me.cuotaSoportadaField
            End Get
            Set(value As String)
                Me.cuotaSoportadaField = value
            End Set
        End Property

        Public Property TipoRecargoEquivalencia() As String
            Get
                Return Me.tipoRecargoEquivalenciaField
            End Get
            Set(value As String)
                Me.tipoRecargoEquivalenciaField = value
            End Set
        End Property

        Public Property CuotaRecargoEquivalencia() As String
            Get
                Return Me.cuotaRecargoEquivalenciaField
            End Get
            Set(value As String)
                Me.cuotaRecargoEquivalenciaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Partial Public Class DetalleIVARecibidaType

        ''' <summary>
        ''' Seven-field VAT line used by DesgloseFacturaRecibidasType.DesgloseIVA. The last two
        ''' members hold the REAGYP percentage and amount, each as text.
        ''' </summary>
        Private tipoImpositivoField As String

        Private baseImponibleField As String

        Private cuotaSoportadaField As String

        Private tipoRecargoEquivalenciaField As String

        Private cuotaRecargoEquivalenciaField As String

        ''' <summary>
        ''' A percentage as text. No relation to ImporteCompensacionREAGYP is computed or checked
        ''' here.
        ''' </summary>
        Private porcentCompensacionREAGYPField As String

        Private importeCompensacionREAGYPField As String

        Public Property TipoImpositivo() As String
            Get
                Return Me.tipoImpositivoField
            End Get
            Set(value As String)
                Me.tipoImpositivoField = value
            End Set
        End Property

        Public Property BaseImponible() As String
            Get
                Return Me.baseImponibleField
            End Get
            Set(value As String)
                Me.baseImponibleField = value
            End Set
        End Property

        Public Property CuotaSoportada() As String
            Get
                Return Me.cuotaSoportadaField
            End Get
            Set(value As String)
                Me.cuotaSoportadaField = value
            End Set
        End Property

        Public Property TipoRecargoEquivalencia() As String
            Get
                Return Me.tipoRecargoEquivalenciaField
            End Get
            Set(value As String)
                Me.tipoRecargoEquivalenciaField = value
            End Set
        End Property

        Public Property CuotaRecargoEquivalencia() As String
            Get
                Return Me.cuotaRecargoEquivalenciaField
            End Get
            Set(value As String)
                Me.cuotaRecargoEquivalenciaField = value
            End Set
        End Property

        Public Property PorcentCompensacionREAGYP() As String
            Get
                Return Me.porcentCompensacionREAGYPField
            End Get
            Set(value As String)
                Me.porcentCompensacionREAGYPField = value
            End Set
        End Property

        Public Property ImporteCompensacionREAGYP() As String
            Get
                Return Me.importeCompensacionREAGYPField
            End Get
            Set(value As String)
                Me.importeCompensacionREAGYPField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Record status used by the goods, cash, insurance, travel-agency and intra-community
    ''' consultation records. It equals EstadoFacturaType minus the EstadoCuadre block.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class EstadoFactura2Type

        Private timestampUltimaModificacionField As String

        ''' <summary>
        ''' No Specified flag, so after reading it holds the enum default if the reply left the
        ''' element out.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType1

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Public Property TimestampUltimaModificacion() As String
            Get
                Return Me.timestampUltimaModificacionField
            End Get
            Set(ByVal value As String)
                Me.timestampUltimaModificacionField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType1
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroALVIRIOType1)
                Me.estadoRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' DataType integer maps the element to xs:integer while the value stays text, so a code of
        ''' any length is kept without numeric overflow. Parse it only where needed.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Invoice status with a cuadre block, used by the issued and received consultation records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class EstadoFacturaType
        
        ''' <summary>
        ''' EstadoCuadre is written only with EstadoCuadreSpecified True. After reading, check that
        ''' flag before trusting the enum, because an absent element leaves the default member in
        ''' place.
        ''' </summary>
        Private estadoCuadreField As EstadoCuadreType
        
        Private estadoCuadreFieldSpecified As Boolean
        
        ''' <summary>
        ''' The timestamp of that state, as text. Nothing omits it.
        ''' </summary>
        Private timestampEstadoCuadreField As String
        
        Private timestampUltimaModificacionField As String
        
        Private estadoRegistroField As EstadoRegistroALVIRIOType1
        
        Private codigoErrorRegistroField As String
        
        Private descripcionErrorRegistroField As String
        
        Public Property EstadoCuadre() As EstadoCuadreType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property
        
        Public Property TimestampEstadoCuadre() As String
            Get
                Return Me.timestampEstadoCuadreField
            End Get
            Set
                Me.timestampEstadoCuadreField = value
            End Set
        End Property
        
        Public Property TimestampUltimaModificacion() As String
            Get
                Return Me.timestampUltimaModificacionField
            End Get
            Set
                Me.timestampUltimaModificacionField = value
            End Set
        End Property
        
        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType1
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same integer-as-text mapping as in EstadoFactura2Type.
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
    End Class

    ''' <summary>
    ''' Issued-invoice data in consultation replies, extending FacturaRespuestaType, so the
    ''' inherited members come first in the XML. Five enum options each have a Specified flag that
    ''' decides whether they appear at all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class FacturaRespuestaExpedidaType
        Inherits FacturaRespuestaType
        
        ''' <summary>
        ''' Written as a DatosInmueble wrapper with one DetalleInmueble per element. Nothing omits
        ''' the wrapper.
        ''' </summary>
        Private datosInmuebleField() As DatosInmuebleType
        
        Private importeTransmisionInmueblesSujetoAIVAField As String
        
        Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType
        
        ''' <summary>
        ''' Specified pattern: EmitidaPorTercerosODestinatario is written only when this is True.
        ''' After reading, it is True only if the element was present.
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
        
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' TipoDesglose holds a choice object. The kind of breakdown is known only from the runtime
        ''' type of its Item.
        ''' </summary>
        Private tipoDesgloseField As FacturaRespuestaExpedidaTypeTipoDesglose
        
        ''' <summary>
        ''' Cobros uses FacturaARType, the type that Pagos uses in the received-side records.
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
        ''' The XML name contains dots, which a VB identifier cannot, so the attribute supplies the
        ''' real element name.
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
    ''' Choice wrapper. Item holds either a TipoSinDesgloseType, written as DesgloseFactura, or a
    ''' TipoConDesgloseType, written as DesgloseTipoOperacion. The runtime type picks the element
    ''' name, and any other type makes serialization fail.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class FacturaRespuestaExpedidaTypeTipoDesglose
        
        Private itemField As Object
        
        ''' <summary>
        ''' Example: after reading a DesgloseTipoOperacion element, Item is a TipoConDesgloseType.
        ''' Test it with TypeOf before casting.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class FacturaRespuestaInformadaClienteType
        Inherits FacturaRespuestaType
        
        ''' <summary>
        ''' Invoice as informed by the client side: the received-style breakdown, accounting date
        ''' and Pagos. It has neither the Contraparte nor the CuotaDeducible of
        ''' FacturaRespuestaRecibidaType.
        ''' </summary>
        Private desgloseFacturaField As DesgloseFacturaRecibidasType
        
        ''' <summary>
        ''' The accounting date is kept as text.
        ''' </summary>
        Private fechaRegContableField As String
        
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
Partial Public Class FacturaRespuestaInformadaProveedorType
        Inherits FacturaRespuestaType

        ''' <summary>
        ''' Invoice as informed by the supplier side. It mirrors FacturaRespuestaExpedidaType member
        ''' for member, except that Contraparte is absent and its TipoDesglose wrapper type differs.
        ''' </summary>
        Private datosInmuebleField() As DatosInmuebleType

        Private importeTransmisionInmueblesSujetoAIVAField As String

        Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType

        ''' <summary>
        ''' Same Specified rule: the related enum appears only while this flag is True.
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
        ''' A separate wrapper class that offers the same DesgloseFactura / DesgloseTipoOperacion
        ''' choice.
        ''' </summary>
        Private tipoDesgloseField As FacturaRespuestaInformadaProveedorTypeTipoDesglose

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
        ''' Dotted XML element name supplied by the attribute, as in the issued variant.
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

        Public Property TipoDesglose() As FacturaRespuestaInformadaProveedorTypeTipoDesglose
            Get
                Return Me.tipoDesgloseField
            End Get
            Set
                Me.tipoDesgloseField = value
            End Set
        End Property

        Public Property Cobros() As FacturaARType
            Get
                Return Me.cobrosField
            End Get
            Set
                Me.cobrosField = value
            End Set
        End Property
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
Partial Public Class FacturaRespuestaInformadaProveedorTypeTipoDesglose

        ''' <summary>
        ''' Same choice as the issued wrapper: TipoSinDesgloseType is written as DesgloseFactura and
        ''' TipoConDesgloseType as DesgloseTipoOperacion. Nothing writes neither.
        ''' </summary>
        Private itemField As Object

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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class FacturaRespuestaRecibidaType
        Inherits FacturaRespuestaType

        ''' <summary>
        ''' Received-invoice data held by
        ''' RegistroRespuestaConsultaRecibidasType.DatosFacturaRecibida. It adds the counterpart and
        ''' CuotaDeducible to the breakdown and payments.
        ''' </summary>
        Private desgloseFacturaField As DesgloseFacturaRecibidasType

        Private contraparteField As PersonaFisicaJuridicaType

        Private fechaRegContableField As String

        ''' <summary>
        ''' The deductible amount as reported, in text. Nothing here derives it from
        ''' DesgloseFactura.
        ''' </summary>
        Private cuotaDeducibleField As String

        ''' <summary>
        ''' Pagos is FacturaARType, matching Cobros on the issued side.
        ''' </summary>
        Private pagosField As FacturaARType

        Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
            Get
                Return Me.desgloseFacturaField
            End Get
            Set(value As DesgloseFacturaRecibidasType)
                Me.desgloseFacturaField = value
            End Set
        End Property

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property FechaRegContable() As String
            Get
                Return Me.fechaRegContableField
            End Get
            Set(value As String)
                Me.fechaRegContableField = value
            End Set
        End Property

        Public Property CuotaDeducible() As String
            Get
                Return Me.cuotaDeducibleField
            End Get
            Set(value As String)
                Me.cuotaDeducibleField = value
            End Set
        End Property

        Public Property Pagos() As FacturaARType
            Get
                Return Me.pagosField
            End Get
            Set(value As FacturaARType)
                Me.pagosField = value
            End Set
        End Property
    End Class

    <System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaInformadaProveedorType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaInformadaClienteType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaRecibidaType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaExpedidaType)), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class FacturaRespuestaType

        ''' <summary>
        ''' Common invoice-reply members. Through the XmlInclude list, a property typed as this base
        ''' class can carry any of the four subclasses: it is written with xsi:type and read back as
        ''' the right subclass. TipoFactura has no Specified flag and is always written.
        ''' </summary>
        Private tipoFacturaField As ClaveTipoFacturaType

        ''' <summary>
        ''' Written only while TipoRectificativaSpecified is True. Leave the flag False to omit it.
        ''' </summary>
        Private tipoRectificativaField As ClaveTipoRectificativaType

        Private tipoRectificativaFieldSpecified As Boolean

        ''' <summary>
        ''' Both identifier lists use IDFacturaARType items under their own wrapper and item names.
        ''' A Nothing array omits the whole list.
        ''' </summary>
        Private facturasAgrupadasField() As IDFacturaARType

        Private facturasRectificadasField() As IDFacturaARType

        Private importeRectificacionField As DesgloseRectificacionType

        Private fechaOperacionField As String

        ''' <summary>
        ''' The main key has no flag and is always written. The two additional keys appear only with
        ''' their flags set; for example, Adicional1 assigned while its flag is False is dropped.
        ''' </summary>
        Private claveRegimenEspecialOTrascendenciaField As IdOperacionesTrascendenciaTributariaType

        Private claveRegimenEspecialOTrascendenciaAdicional1Field As IdOperacionesTrascendenciaTributariaType

        Private claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified As Boolean

        Private claveRegimenEspecialOTrascendenciaAdicional2Field As IdOperacionesTrascendenciaTributariaType

        Private claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified As Boolean

        Private numRegistroAcuerdoFacturacionField As String

        ''' <summary>
        ''' ImporteTotal and BaseImponibleACoste are text and are not checked against the breakdown.
        ''' </summary>
        Private importeTotalField As String

        Private baseImponibleACosteField As String

        Private descripcionOperacionField As String

        Private refExternaField As String

        ''' <summary>
        ''' Mapped to the dotted element FacturaSimplificadaArticulos7.2_7.3, and written only while
        ''' its Specified flag is True.
        ''' </summary>
        Private facturaSimplificadaArticulos72_73Field As SimplificadaCualificadaType

        Private facturaSimplificadaArticulos72_73FieldSpecified As Boolean

        ''' <summary>
        ''' A Nothing value omits EntidadSucedida.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' Optional enum: RegPrevioGGEEoREDEMEoCompetenciaSpecified decides its presence.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType

        Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean

        ''' <summary>
        ''' Optional enum: MacrodatoSpecified decides its presence.
        ''' </summary>
        Private macrodatoField As MacrodatoType

        Private macrodatoFieldSpecified As Boolean

        Public Property TipoFactura() As ClaveTipoFacturaType
            Get
                Return Me.tipoFacturaField
            End Get
            Set(value As ClaveTipoFacturaType)
                Me.tipoFacturaField = value
            End Set
        End Property

        Public Property TipoRectificativa() As ClaveTipoRectificativaType
            Get
                Return Me.tipoRectificativaField
            End Get
            Set(value As ClaveTipoRectificativaType)
                Me.tipoRectificativaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property TipoRectificativaSpecified() As Boolean
            Get
                Return Me.tipoRectificativaFieldSpecified
            End Get
            Set(value As Boolean)
                Me.tipoRectificativaFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaAgrupada", IsNullable:=False)> _
        Public Property FacturasAgrupadas() As IDFacturaARType()
            Get
                Return Me.facturasAgrupadasField
            End Get
            Set(value As IDFacturaARType())
                Me.facturasAgrupadasField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaRectificada", IsNullable:=False)> _
        Public Property FacturasRectificadas() As IDFacturaARType()
            Get
                Return Me.facturasRectificadasField
            End Get
            Set(value As IDFacturaARType())
                Me.facturasRectificadasField = value
            End Set
        End Property

        Public Property ImporteRectificacion() As DesgloseRectificacionType
            Get
                Return Me.importeRectificacionField
            End Get
            Set(value As DesgloseRectificacionType)
                Me.importeRectificacionField = value
            End Set
        End Property

        Public Property FechaOperacion() As String
            Get
                Return Me.fechaOperacionField
            End Get
            Set(value As String)
                Me.fechaOperacionField = value
            End Set
        End Property

        Public Property ClaveRegimenEspecialOTrascendencia() As IdOperacionesTrascendenciaTributariaType
            Get
                Return Me.claveRegimenEspecialOTrascendenciaField
            End Get
            Set(value As IdOperacionesTrascendenciaTributariaType)
                Me.claveRegimenEspecialOTrascendenciaField = value
            End Set
        End Property

        Public Property ClaveRegimenEspecialOTrascendenciaAdicional1() As IdOperacionesTrascendenciaTributariaType
            Get
                Return Me.claveRegimenEspecialOTrascendenciaAdicional1Field
            End Get
            Set(value As IdOperacionesTrascendenciaTributariaType)
                Me.claveRegimenEspecialOTrascendenciaAdicional1Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ClaveRegimenEspecialOTrascendenciaAdicional1Specified() As Boolean
            Get
                Return Me.claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified
            End Get
            Set(value As Boolean)
                Me.claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified = value
            End Set
        End Property

        Public Property ClaveRegimenEspecialOTrascendenciaAdicional2() As IdOperacionesTrascendenciaTributariaType
            Get
                Return Me.claveRegimenEspecialOTrascendenciaAdicional2Field
            End Get
            Set(value As IdOperacionesTrascendenciaTributariaType)
                Me.claveRegimenEspecialOTrascendenciaAdicional2Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ClaveRegimenEspecialOTrascendenciaAdicional2Specified() As Boolean
            Get
                Return Me.claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified
            End Get
            Set(value As Boolean)
                Me.claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified = value
            End Set
        End Property

        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set(value As String)
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property

        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(value As String)
                Me.importeTotalField = value
            End Set
        End Property

        Public Property BaseImponibleACoste() As String
            Get
                Return Me.baseImponibleACosteField
            End Get
            Set(value As String)
                Me.baseImponibleACosteField = value
            End Set
        End Property

        Public Property DescripcionOperacion() As String
            Get
                Return Me.descripcionOperacionField
            End Get
            Set(value As String)
                Me.descripcionOperacionField = value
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

        <System.Xml.Serialization.XmlElementAttribute("FacturaSimplificadaArticulos7.2_7.3")> _
        Public Property FacturaSimplificadaArticulos72_73() As SimplificadaCualificadaType
            Get
                Return Me.facturaSimplificadaArticulos72_73Field
            End Get
            Set(value As SimplificadaCualificadaType)
                Me.facturaSimplificadaArticulos72_73Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FacturaSimplificadaArticulos72_73Specified() As Boolean
            Get
                Return Me.facturaSimplificadaArticulos72_73FieldSpecified
            End Get
            Set(value As Boolean)
                Me.facturaSimplificadaArticulos72_73FieldSpecified = value
            End Set
        End Property

        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property

        Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaField
            End Get
            Set(value As RegPrevioGGEEoREDEMEoCompetenciaType)
                Me.regPrevioGGEEoREDEMEoCompetenciaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property RegPrevioGGEEoREDEMEoCompetenciaSpecified() As Boolean
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified
            End Get
            Set(value As Boolean)
                Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified = value
            End Set
        End Property

        Public Property Macrodato() As MacrodatoType
            Get
                Return Me.macrodatoField
            End Get
            Set(value As MacrodatoType)
                Me.macrodatoField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MacrodatoSpecified() As Boolean
            Get
                Return Me.macrodatoFieldSpecified
            End Get
            Set(value As Boolean)
                Me.macrodatoFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Identifier of a grouped or rectified invoice: number and issue date, both text. The class
    ''' has no XmlTypeAttribute.
    ''' </summary>
    Public Class IDFacturaARType

        Private numSerieFacturaEmisorField As String

        Private fechaExpedicionFacturaEmisorField As String

        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set(value As String)
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Invoice identifier whose issuer is an IDFacturaComunitariaTypeIDEmisorFactura. It is used by
    ''' the goods and intra-community consultation records.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Public Class IDFacturaComunitariaType

        Private iDEmisorFacturaField As IDFacturaComunitariaTypeIDEmisorFactura

        Private numSerieFacturaEmisorField As String

        Private fechaExpedicionFacturaEmisorField As String

        Public Property IDEmisorFactura() As IDFacturaComunitariaTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaTypeIDEmisorFactura)
                Me.iDEmisorFacturaField = value
            End Set
        End Property

        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Issuer: a name plus a choice in Item. A String is written as a NIF element and an IDOtroType
    ''' as an IDOtro element; any other type makes serialization fail.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Public Class IDFacturaComunitariaTypeIDEmisorFactura

        Private nombreRazonField As String

        Private itemField As Object

        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set(ByVal value As String)
                Me.nombreRazonField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)), _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))> _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                Me.itemField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Received-invoice identifier with the issuer's name. It identifies each record of the payment
    ''' request (LRPagosEmitidasType.IDFactura) and each reply line
    ''' (RespuestaRecibidaPagoType.IDFactura), which share this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Public Class IDFacturaRecibidaNombreBCType
        
        Private iDEmisorFacturaField As IDFacturaRecibidaNombreBCTypeIDEmisorFactura
        
        Private numSerieFacturaEmisorField As String
        
        Private fechaExpedicionFacturaEmisorField As String
        
        Public Property IDEmisorFactura() As IDFacturaRecibidaNombreBCTypeIDEmisorFactura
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
    ''' Issuer with name and the NIF/IDOtro choice. Read Item with TypeOf to know which form
    ''' arrived.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Public Class IDFacturaRecibidaNombreBCTypeIDEmisorFactura
        
        Private nombreRazonField As String
        
        Private itemField As Object
        
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property
        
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
    ''' Received-invoice identifier in consultation records. It adds
    ''' NumSerieFacturaEmisorResumenFin, and its issuer has no name member.
    ''' </summary>
    Public Class IDFacturaRecibidaType

        Private iDEmisorFacturaField As IDFacturaRecibidaTypeIDEmisorFactura

        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' A second number as text. Nothing here relates it to NumSerieFacturaEmisor.
        ''' </summary>
        Private numSerieFacturaEmisorResumenFinField As String

        Private fechaExpedicionFacturaEmisorField As String

        Public Property IDEmisorFactura() As IDFacturaRecibidaTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set(value As IDFacturaRecibidaTypeIDEmisorFactura)
                Me.iDEmisorFacturaField = value
            End Set
        End Property

        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        Public Property NumSerieFacturaEmisorResumenFin() As String
            Get
                Return Me.numSerieFacturaEmisorResumenFinField
            End Get
            Set(value As String)
                Me.numSerieFacturaEmisorResumenFinField = value
            End Set
        End Property

        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set(value As String)
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Issuer with only the NIF/IDOtro choice in Item. The class has no XmlTypeAttribute.
    ''' </summary>
    Public Class IDFacturaRecibidaTypeIDEmisorFactura
        Private itemField As Object

        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(value As Object)
                Me.itemField = value
            End Set
        End Property
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class IDOtroType

        ''' <summary>
        ''' Identification other than a NIF: an optional country, the ID type and the ID text.
        ''' CodigoPais is written only while CodigoPaisSpecified is True.
        ''' </summary>
        Private codigoPaisField As CountryType2

        Private codigoPaisFieldSpecified As Boolean

        ''' <summary>
        ''' IDType has no flag and is always written, taking the enum default if never assigned.
        ''' </summary>
        Private iDTypeField As PersonaFisicaJuridicaIDTypeType

        Private idField As String

        Public Property CodigoPais() As CountryType2
            Get
                Return Me.codigoPaisField
            End Get
            Set
                Me.codigoPaisField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CodigoPaisSpecified() As Boolean
            Get
                Return Me.codigoPaisFieldSpecified
            End Get
            Set
                Me.codigoPaisFieldSpecified = value
            End Set
        End Property

        Public Property IDType() As PersonaFisicaJuridicaIDTypeType
            Get
                Return Me.iDTypeField
            End Get
            Set
                Me.iDTypeField = value
            End Set
        End Property

        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One record of the payment request: the invoice identifier and its payments. The Pagos
    ''' wrapper takes this type's SuministroLR namespace, while each Pago item is placed explicitly
    ''' in the SuministroInformacion namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>  _
    Public Class LRPagosEmitidasType
        
        Private iDFacturaField As IDFacturaRecibidaNombreBCType
        
        ''' <summary>
        ''' Nothing omits the Pagos wrapper. An empty array writes the wrapper with no Pago
        ''' children.
        ''' </summary>
        Private pagosField() As DatosPagoCobroType
        
        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Pago", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd", IsNullable:=false)>  _
        Public Property Pagos() As DatosPagoCobroType()
            Get
                Return Me.pagosField
            End Get
            Set
                Me.pagosField = value
            End Set
        End Property
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class NoSujetaType

        ''' <summary>
        ''' Amounts not subject to the tax, split under two headings. Both are text, and Nothing
        ''' omits either.
        ''' </summary>
        Private importePorArticulos7_14_OtrosField As String

        Private importeTAIReglasLocalizacionField As String

        Public Property ImportePorArticulos7_14_Otros() As String
            Get
                Return Me.importePorArticulos7_14_OtrosField
            End Get
            Set
                Me.importePorArticulos7_14_OtrosField = value
            End Set
        End Property

        Public Property ImporteTAIReglasLocalizacion() As String
            Get
                Return Me.importeTAIReglasLocalizacionField
            End Get
            Set
                Me.importeTAIReglasLocalizacionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Intra-community operation detail inside RespuestaDetOperIntracomunitariaType. TipoOperacion,
    ''' ClaveDeclarado and EstadoMiembro have no flags and are always written; only
    ''' RegPrevioGGEEoREDEMEoCompetencia is optional.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Public Class OperacionIntracomunitariaType

        Private tipoOperacionField As OperacionIntracomunitariaTypeTipoOperacion

        Private claveDeclaradoField As OperacionIntracomunitariaTypeClaveDeclarado

        Private estadoMiembroField As CountryMiembroType

        ''' <summary>
        ''' The remaining string members are free text. Nothing omits each one.
        ''' </summary>
        Private plazoOperacionField As String

        Private descripcionBienesField As String

        Private direccionOperadorField As String

        Private facturasODocumentacionField As String

        Private refExternaField As String

        Private numRegistroAcuerdoFacturacionField As String

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType

        Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean

        Public Property TipoOperacion() As OperacionIntracomunitariaTypeTipoOperacion
            Get
                Return Me.tipoOperacionField
            End Get
            Set(ByVal value As OperacionIntracomunitariaTypeTipoOperacion)
                Me.tipoOperacionField = value
            End Set
        End Property

        Public Property ClaveDeclarado() As OperacionIntracomunitariaTypeClaveDeclarado
            Get
                Return Me.claveDeclaradoField
            End Get
            Set(ByVal value As OperacionIntracomunitariaTypeClaveDeclarado)
                Me.claveDeclaradoField = value
            End Set
        End Property

        Public Property EstadoMiembro() As CountryMiembroType
            Get
                Return Me.estadoMiembroField
            End Get
            Set(ByVal value As CountryMiembroType)
                Me.estadoMiembroField = value
            End Set
        End Property

        Public Property PlazoOperacion() As String
            Get
                Return Me.plazoOperacionField
            End Get
            Set(ByVal value As String)
                Me.plazoOperacionField = value
            End Set
        End Property

        Public Property DescripcionBienes() As String
            Get
                Return Me.descripcionBienesField
            End Get
            Set(ByVal value As String)
                Me.descripcionBienesField = value
            End Set
        End Property

        Public Property DireccionOperador() As String
            Get
                Return Me.direccionOperadorField
            End Get
            Set(ByVal value As String)
                Me.direccionOperadorField = value
            End Set
        End Property

        Public Property FacturasODocumentacion() As String
            Get
                Return Me.facturasODocumentacionField
            End Get
            Set(ByVal value As String)
                Me.facturasODocumentacionField = value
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

        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set(ByVal value As String)
                Me.numRegistroAcuerdoFacturacionField = value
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

        Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaField
            End Get
            Set(ByVal value As RegPrevioGGEEoREDEMEoCompetenciaType)
                Me.regPrevioGGEEoREDEMEoCompetenciaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property RegPrevioGGEEoREDEMEoCompetenciaSpecified() As Boolean
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified = value
            End Set
        End Property
    End Class

	''' <summary>
	''' Party identified only by a NIF string, used as Titular in the header. The class has no
	''' XmlTypeAttribute.
	''' </summary>
	Public Class PersonaFisicaJuridicaESType
		Private nombreRazonField As String
		Private nIFRepresentanteField As String
		Private nIFField As String
		Public Property NombreRazon() As String
			Get
				Return nombreRazonField
			End Get
			Set(ByVal value As String)
				nombreRazonField = value
			End Set
		End Property
		Public Property NIFRepresentante() As String
			Get
				Return nIFRepresentanteField
			End Get
			Set(ByVal value As String)
				nIFRepresentanteField = value
			End Set
		End Property
		Public Property NIF() As String
			Get
				Return nIFField
			End Get
			Set(ByVal value As String)
				nIFField = value
			End Set
		End Property
	End Class

''' <summary>
''' Counterpart party: a name, an optional representative NIF, and in Item either a NIF string or an
''' IDOtroType.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
Public Class PersonaFisicaJuridicaType
    Inherits Object

    Private nombreRazonField As String

    Private nIFRepresentanteField As String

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
    ''' Example: Item set to a String "X" is written as a NIF element holding X, and Item set to an
    ''' IDOtroType is written as IDOtro. Reading maps the element name back to the type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)), _
    System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))> _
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
Partial Public Class PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' Name plus NIF only. It is the type of every EntidadSucedida member in these classes.
        ''' </summary>
        Private nombreRazonField As String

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

    ''' <summary>
    ''' Consultation record: data as RespuestaCobrosMetalicoType, submission data and status. It
    ''' shares the data type with RegistroRespuestaConsultaCobrosMetalicoType, so only the element
    ''' names tell the two record kinds apart.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaAgenciasViajesType

        Private datosAgenciasViajesField As RespuestaCobrosMetalicoType

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoAgenciasViajesField As EstadoFactura2Type

        Public Property DatosAgenciasViajes() As RespuestaCobrosMetalicoType
            Get
                Return Me.datosAgenciasViajesField
            End Get
            Set(ByVal value As RespuestaCobrosMetalicoType)
                Me.datosAgenciasViajesField = value
            End Set
        End Property

        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        Public Property EstadoAgenciasViajes() As EstadoFactura2Type
            Get
                Return Me.estadoAgenciasViajesField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoAgenciasViajesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Goods consultation record: identifier, BienDeInversionType data, submission data and status.
    ''' The class has no XmlTypeAttribute.
    ''' </summary>
    Public Class RegistroRespuestaConsultaBienesType

        Private iDFacturaField As IDFacturaComunitariaType

        Private datosBienInversionField As BienDeInversionType

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoFacturaField As EstadoFactura2Type

        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property DatosBienInversion() As BienDeInversionType
            Get
                Return Me.datosBienInversionField
            End Get
            Set(value As BienDeInversionType)
                Me.datosBienInversionField = value
            End Set
        End Property

        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        Public Property EstadoFactura() As EstadoFactura2Type
            Get
                Return Me.estadoFacturaField
            End Get
            Set(value As EstadoFactura2Type)
                Me.estadoFacturaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same three-part layout as the travel-agency record, under its own element names.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaCobrosMetalicoType

        Private datosCobroMetalicoField As RespuestaCobrosMetalicoType

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoCobroMetalicoField As EstadoFactura2Type

        Public Property DatosCobroMetalico() As RespuestaCobrosMetalicoType
            Get
                Return Me.datosCobroMetalicoField
            End Get
            Set(ByVal value As RespuestaCobrosMetalicoType)
                Me.datosCobroMetalicoField = value
            End Set
        End Property

        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        Public Property EstadoCobroMetalico() As EstadoFactura2Type
            Get
                Return Me.estadoCobroMetalicoField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoCobroMetalicoField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Collection record: only the DatosPagoCobroType entry and submission data, with no status
    ''' block.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaCobrosType

        Private datosCobroField As DatosPagoCobroType

        Private datosPresentacionField As DatosPresentacion2Type

        Public Property DatosCobro() As DatosPagoCobroType
            Get
                Return Me.datosCobroField
            End Get
            Set(ByVal value As DatosPagoCobroType)
                Me.datosCobroField = value
            End Set
        End Property

        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Intra-community record: identifier, detail, submission data and an EstadoFactura2Type
    ''' status.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaDetOperIntracomunitariasType

        Private iDFacturaField As IDFacturaComunitariaType

        Private datosDetOperIntracomunitariasField As RespuestaDetOperIntracomunitariaType

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoFacturaField As EstadoFactura2Type

        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property DatosDetOperIntracomunitarias() As RespuestaDetOperIntracomunitariaType
            Get
                Return Me.datosDetOperIntracomunitariasField
            End Get
            Set(ByVal value As RespuestaDetOperIntracomunitariaType)
                Me.datosDetOperIntracomunitariasField = value
            End Set
        End Property

        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        Public Property EstadoFactura() As EstadoFactura2Type
            Get
                Return Me.estadoFacturaField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoFacturaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Issued-invoice record. Like the received record, it uses the fuller EstadoFacturaType and
    ''' carries DatosDescuadreContraparte.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class RegistroRespuestaConsultaEmitidasType
        
        Private iDFacturaField As IDFacturaExpedidaType
        
        Private datosFacturaEmitidaField As FacturaRespuestaExpedidaType
        
        Private datosPresentacionField As DatosPresentacion2Type
        
        Private estadoFacturaField As EstadoFacturaType
        
        Private datosDescuadreContraparteField As DatosDescuadreContraparteType
        
        Public Property IDFactura() As IDFacturaExpedidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property
        
        Public Property DatosFacturaEmitida() As FacturaRespuestaExpedidaType
            Get
                Return Me.datosFacturaEmitidaField
            End Get
            Set
                Me.datosFacturaEmitidaField = value
            End Set
        End Property
        
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        Public Property EstadoFactura() As EstadoFacturaType
            Get
                Return Me.estadoFacturaField
            End Get
            Set
                Me.estadoFacturaField = value
            End Set
        End Property
        
        Public Property DatosDescuadreContraparte() As DatosDescuadreContraparteType
            Get
                Return Me.datosDescuadreContraparteField
            End Get
            Set
                Me.datosDescuadreContraparteField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A single DatosInmuebleType plus submission data, with no status.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaInmueblesAdicionalesType

        Private datosInmueblesAdicionalesField As DatosInmuebleType

        Private datosPresentacionField As DatosPresentacion2Type

        Public Property DatosInmueblesAdicionales() As DatosInmuebleType
            Get
                Return Me.datosInmueblesAdicionalesField
            End Get
            Set(ByVal value As DatosInmuebleType)
                Me.datosInmueblesAdicionalesField = value
            End Set
        End Property

        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Insurance-operations record built on RespuestaOperacionesSegurosType1, with an
    ''' EstadoFactura2Type status.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaOperacionesSegurosType

        Private datosOperacionesSegurosField As RespuestaOperacionesSegurosType1

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoOperacionesSegurosField As EstadoFactura2Type

        Public Property DatosOperacionesSeguros() As RespuestaOperacionesSegurosType1
            Get
                Return Me.datosOperacionesSegurosField
            End Get
            Set(ByVal value As RespuestaOperacionesSegurosType1)
                Me.datosOperacionesSegurosField = value
            End Set
        End Property

        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        Public Property EstadoOperacionesSeguros() As EstadoFactura2Type
            Get
                Return Me.estadoOperacionesSegurosField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoOperacionesSegurosField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Payment record: the counterpart of RegistroRespuestaConsultaCobrosType, with DatosPago
    ''' instead of DatosCobro. Both reuse DatosPagoCobroType, the shape sent in
    ''' LRPagosEmitidasType.Pagos.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaPagosType

        Private datosPagoField As DatosPagoCobroType

        Private datosPresentacionField As DatosPresentacion2Type

        Public Property DatosPago() As DatosPagoCobroType
            Get
                Return Me.datosPagoField
            End Get
            Set(ByVal value As DatosPagoCobroType)
                Me.datosPagoField = value
            End Set
        End Property

        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Received-invoice record, the counterpart of the issued one. The class has no
    ''' XmlTypeAttribute, and it uses IDFacturaRecibidaType as its identifier.
    ''' </summary>
    Public Class RegistroRespuestaConsultaRecibidasType

        Private iDFacturaField As IDFacturaRecibidaType

        Private datosFacturaRecibidaField As FacturaRespuestaRecibidaType

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoFacturaField As EstadoFacturaType

        Private datosDescuadreContraparteField As DatosDescuadreContraparteType

        Public Property IDFactura() As IDFacturaRecibidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaRecibidaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property DatosFacturaRecibida() As FacturaRespuestaRecibidaType
            Get
                Return Me.datosFacturaRecibidaField
            End Get
            Set(value As FacturaRespuestaRecibidaType)
                Me.datosFacturaRecibidaField = value
            End Set
        End Property

        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        Public Property EstadoFactura() As EstadoFacturaType
            Get
                Return Me.estadoFacturaField
            End Get
            Set(value As EstadoFacturaType)
                Me.estadoFacturaField = value
            End Set
        End Property

        Public Property DatosDescuadreContraparte() As DatosDescuadreContraparteType
            Get
                Return Me.datosDescuadreContraparteField
            End Get
            Set(value As DatosDescuadreContraparteType)
                Me.datosDescuadreContraparteField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Counterpart, total and successor entity. It is shared by the cash and travel-agency records.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RespuestaCobrosMetalicoType

        Private contraparteField As PersonaFisicaJuridicaType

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

    ''' <summary>
    ''' A counterpart plus one OperacionIntracomunitariaType.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RespuestaDetOperIntracomunitariaType

        Private contraparteField As PersonaFisicaJuridicaType

        Private detOperIntracomunitariasField As OperacionIntracomunitariaType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property DetOperIntracomunitarias() As OperacionIntracomunitariaType
            Get
                Return Me.detOperIntracomunitariasField
            End Get
            Set(ByVal value As OperacionIntracomunitariaType)
                Me.detOperIntracomunitariasField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' TypeName keeps the schema name RespuestaOperacionesSegurosType, while the VB class carries a
    ''' trailing 1. XML reading and writing use the attribute's name. ClaveOperacion has no flag and
    ''' is always written.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RespuestaOperacionesSegurosType", Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RespuestaOperacionesSegurosType1

        Private contraparteField As PersonaFisicaJuridicaType

        Private claveOperacionField As ClaveOperacionType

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

    ''' <summary>
    ''' Outcome line of the payment request, one entry of
    ''' RespuestaLRPagosRecibidasType.RespuestaLinea. It holds the invoice identifier, the
    ''' registration status and the error code and description.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaRecibidaPagoType

        Private iDFacturaField As IDFacturaRecibidaNombreBCType

        ''' <summary>
        ''' No Specified flag, so a missing element reads back as the enum default.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaNombreBCType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer-as-text mapping. It is Nothing when the reply carries no code, so check before
        ''' parsing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class SujetaPrestacionType

        ''' <summary>
        ''' Subject part of a Prestacion breakdown: exempt lines as DetalleExenta items and a
        ''' non-exempt block. Either may be Nothing, which omits it.
        ''' </summary>
        Private exentaField() As DetalleExentaType

        Private noExentaField As SujetaPrestacionTypeNoExenta

        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleExenta", IsNullable:=false)>  _
        Public Property Exenta() As DetalleExentaType()
            Get
                Return Me.exentaField
            End Get
            Set
                Me.exentaField = value
            End Set
        End Property

        Public Property NoExenta() As SujetaPrestacionTypeNoExenta
            Get
                Return Me.noExentaField
            End Get
            Set
                Me.noExentaField = value
            End Set
        End Property
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class SujetaType

        ''' <summary>
        ''' The SujetaType counterpart, whose non-exempt block is SujetaTypeNoExenta. The exempt
        ''' list follows the same wrapper rules.
        ''' </summary>
        Private exentaField() As DetalleExentaType

        Private noExentaField As SujetaTypeNoExenta

        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleExenta", IsNullable:=false)>  _
        Public Property Exenta() As DetalleExentaType()
            Get
                Return Me.exentaField
            End Get
            Set
                Me.exentaField = value
            End Set
        End Property

        Public Property NoExenta() As SujetaTypeNoExenta
            Get
                Return Me.noExentaField
            End Get
            Set
                Me.noExentaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request root sent by the client's SuministroLRPagosRecibidas. It inherits Cabecera, which is
    ''' written before the records. AnonymousType gives it no schema type name, so no xsi:type can
    ''' refer to it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>  _
    Public Class SuministroLRPagosRecibidas
        Inherits SuministroInformacionCobrosPagos
        
        Private registroLRPagosField() As LRPagosEmitidasType
        
        ''' <summary>
        ''' Each record is a repeated RegistroLRPagos element directly under the root, with no
        ''' wrapper. Nothing sends a request holding only the header.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRPagos")>  _
        Public Property RegistroLRPagos() As LRPagosEmitidasType()
            Get
                Return Me.registroLRPagosField
            End Get
            Set
                Me.registroLRPagosField = value
            End Set
        End Property
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class TipoConDesgloseType

        ''' <summary>
        ''' Breakdown split by operation: a PrestacionServicios part (TipoSinDesglosePrestacionType)
        ''' and an Entrega part (TipoSinDesgloseType). Either may be Nothing.
        ''' </summary>
        Private prestacionServiciosField As TipoSinDesglosePrestacionType

        Private entregaField As TipoSinDesgloseType

        Public Property PrestacionServicios() As TipoSinDesglosePrestacionType
            Get
                Return Me.prestacionServiciosField
            End Get
            Set
                Me.prestacionServiciosField = value
            End Set
        End Property

        Public Property Entrega() As TipoSinDesgloseType
            Get
                Return Me.entregaField
            End Get
            Set
                Me.entregaField = value
            End Set
        End Property
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class TipoSinDesglosePrestacionType

        ''' <summary>
        ''' Prestacion breakdown made of a SujetaPrestacionType part and a NoSujetaType part.
        ''' Nothing omits either.
        ''' </summary>
        Private sujetaField As SujetaPrestacionType

        Private noSujetaField As NoSujetaType

        Public Property Sujeta() As SujetaPrestacionType
            Get
                Return Me.sujetaField
            End Get
            Set
                Me.sujetaField = value
            End Set
        End Property

        Public Property NoSujeta() As NoSujetaType
            Get
                Return Me.noSujetaField
            End Get
            Set
                Me.noSujetaField = value
            End Set
        End Property
    End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class TipoSinDesgloseType

        ''' <summary>
        ''' Used directly as DesgloseFactura and as the Entrega part of TipoConDesgloseType. It
        ''' pairs SujetaType with NoSujetaType.
        ''' </summary>
        Private sujetaField As SujetaType

        Private noSujetaField As NoSujetaType

        Public Property Sujeta() As SujetaType
            Get
                Return Me.sujetaField
            End Get
            Set
                Me.sujetaField = value
            End Set
        End Property

        Public Property NoSujeta() As NoSujetaType
            Get
                Return Me.noSujetaField
            End Get
            Set
                Me.noSujetaField = value
            End Set
        End Property
    End Class

End Namespace
