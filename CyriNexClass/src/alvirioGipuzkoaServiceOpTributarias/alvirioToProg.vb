' Defines the XmlSerializer classes that map the XML reply to a Baja submission, plus the header
' types that this reply shares with the SuministroInformacionBaja request. RespuestaComunBajaType
' holds the batch-level data: the CSV, DatosPresentacion, Cabecera and EstadoEnvio. Eight
' subclasses each add a RespuestaLinea array of one line type. Each line class reports its own
' EstadoRegistro, CodigoErrorRegistro and DescripcionErrorRegistro, and most of them also carry a
' CSV. No class has any behaviour beyond plain storage, so every rule on the data comes from the
' serializer attributes and from how the types are nested.
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceOpTributarias

	''' <summary>
	''' A single reply line for a Comunitaria record, read from the RespuestaLinea array of
	''' RespuestaLRBajaOComunitariasType. Because of the XmlType namespace, the serializer puts this
	''' type's child elements in the RespuestaSuministro schema namespace. DebuggerStepThrough makes
	''' the debugger step over the accessors below.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaComunitariaBajaType

		''' <summary>
		''' IDFacturaComunitariaType is also used by RespuestaBienBajaType, so a change to that type
		''' alters the XML of both line kinds.
		''' </summary>
		Private iDFacturaField As IDFacturaComunitariaType

		Private refExternaField As String

		''' <summary>
		''' The status is typed EstadoRegistroType, the same type used on the other line classes. It
		''' is not the EstadoRegistroALVIRIOType used by RegistroDuplicadoType.
		''' </summary>
		Private estadoRegistroField As EstadoRegistroType

		Private codigoErrorRegistroField As String

		Private descripcionErrorRegistroField As String

		Private cSVField As String

		Public Property IDFactura() As IDFacturaComunitariaType
			Get
				Return Me.iDFacturaField
			End Get
			Set(value As IDFacturaComunitariaType)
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
				Return Me.estadoRegistroField
			End Get
			Set(value As EstadoRegistroType)
				Me.estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' The schema declares this element as xs:integer, but the value is held as a String. The
		''' text passes through unchanged, and callers must parse it before comparing codes as
		''' numbers.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
		Public Property CodigoErrorRegistro() As String
			Get
				Return Me.codigoErrorRegistroField
			End Get
			Set(value As String)
				Me.codigoErrorRegistroField = value
			End Set
		End Property

		''' <summary>
		''' Free text returned with the error code. It is not tied to CodigoErrorRegistro by any
		''' check in this class.
		''' </summary>
		Public Property DescripcionErrorRegistro() As String
			Get
				Return Me.descripcionErrorRegistroField
			End Get
			Set(value As String)
				Me.descripcionErrorRegistroField = value
			End Set
		End Property

		''' <summary>
		''' This is the per-line CSV. It is separate from the batch-level CSV on
		''' RespuestaComunBajaType, and the two are never copied or compared here.
		''' </summary>
		Public Property CSV() As String
			Get
				Return Me.cSVField
			End Get
			Set(value As String)
				Me.cSVField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' A reply line for a BienesInversion record, read from RespuestaLRBajaBienesInversionType. It
	''' extends the Comunitaria line shape with PeriodoLiquidacion and IdentificacionBien ahead of
	''' the identifier. Reordering these properties can change the element order that the serializer
	''' writes and expects.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaBienBajaType

		''' <summary>
		''' The property is typed with the nested PeriodoLiquidacion class that belongs to this line
		''' type. The similar classes on the other line types are distinct types with the same
		''' shape, so values cannot be assigned across them.
		''' </summary>
		Private periodoLiquidacionField As RespuestaBienBajaTypePeriodoLiquidacion

		Private iDFacturaField As IDFacturaComunitariaType

		''' <summary>
		''' Plain text with no DataType or length rule applied by the serializer. Any limit the
		''' schema sets is not enforced here.
		''' </summary>
		Private identificacionBienField As String

		Private refExternaField As String

		Private estadoRegistroField As EstadoRegistroType

		Private codigoErrorRegistroField As String

		Private descripcionErrorRegistroField As String

		Private cSVField As String

		Public Property PeriodoLiquidacion() As RespuestaBienBajaTypePeriodoLiquidacion
			Get
				Return Me.periodoLiquidacionField
			End Get
			Set(value As RespuestaBienBajaTypePeriodoLiquidacion)
				Me.periodoLiquidacionField = value
			End Set
		End Property

		Public Property IDFactura() As IDFacturaComunitariaType
			Get
				Return Me.iDFacturaField
			End Get
			Set(value As IDFacturaComunitariaType)
				Me.iDFacturaField = value
			End Set
		End Property

		Public Property IdentificacionBien() As String
			Get
				Return Me.identificacionBienField
			End Get
			Set(value As String)
				Me.identificacionBienField = value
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
				Return Me.estadoRegistroField
			End Get
			Set(value As EstadoRegistroType)
				Me.estadoRegistroField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
		Public Property CodigoErrorRegistro() As String
			Get
				Return Me.codigoErrorRegistroField
			End Get
			Set(value As String)
				Me.codigoErrorRegistroField = value
			End Set
		End Property

		Public Property DescripcionErrorRegistro() As String
			Get
				Return Me.descripcionErrorRegistroField
			End Get
			Set(value As String)
				Me.descripcionErrorRegistroField = value
			End Set
		End Property

		Public Property CSV() As String
			Get
				Return Me.cSVField
			End Get
			Set(value As String)
				Me.cSVField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' AnonymousType:=True maps this class to the inline complex type inside the PeriodoLiquidacion
	''' element, not to a named schema type. For that reason it is written without its own xsi:type.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaBienBajaTypePeriodoLiquidacion

		''' <summary>
		''' The year is kept as a String, not a number, so its formatting is passed through exactly
		''' as received or as set.
		''' </summary>
		Private ejercicioField As String

		''' <summary>
		''' Holds the period as a TipoPeriodoType value. Ejercicio and Periodo are independent, and
		''' nothing here checks that they form a valid pair.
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
	''' A reply line for a received-invoice record, read from RespuestaLRBajaFRecibidasType. It has
	''' the same members as the Comunitaria line, but its identifier type is different.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaRecibidaBajaType

		''' <summary>
		''' This field uses IDFacturaRecibidaNombreBCType, which RespuestaRecibidaPagoType also
		''' uses. A change to that type therefore affects both the received-invoice line and the
		''' payment line.
		''' </summary>
		Private iDFacturaField As IDFacturaRecibidaNombreBCType

		Private refExternaField As String

		Private estadoRegistroField As EstadoRegistroType

		Private codigoErrorRegistroField As String

		Private descripcionErrorRegistroField As String

		Private cSVField As String

		Public Property IDFactura() As IDFacturaRecibidaNombreBCType
			Get
				Return Me.iDFacturaField
			End Get
			Set(value As IDFacturaRecibidaNombreBCType)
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
				Return Me.estadoRegistroField
			End Get
			Set(value As EstadoRegistroType)
				Me.estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' The schema says xs:integer here too. The code is stored as text, so "007" and "7" stay
		''' different strings unless the caller normalises them.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
		Public Property CodigoErrorRegistro() As String
			Get
				Return Me.codigoErrorRegistroField
			End Get
			Set(value As String)
				Me.codigoErrorRegistroField = value
			End Set
		End Property

		Public Property DescripcionErrorRegistro() As String
			Get
				Return Me.descripcionErrorRegistroField
			End Get
			Set(value As String)
				Me.descripcionErrorRegistroField = value
			End Set
		End Property

		Public Property CSV() As String
			Get
				Return Me.cSVField
			End Get
			Set(value As String)
				Me.cSVField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' A reply line for an issued-invoice record, read from RespuestaLRBajaFEmitidasType. Its
	''' identifier is IDFacturaExpedidaType, the only use of that type in this namespace.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaExpedidaBajaType

		Private iDFacturaField As IDFacturaExpedidaType

		''' <summary>
		''' An echo field that is optional in the class. It is Nothing unless the reply contains the
		''' element, so read it with a null check.
		''' </summary>
		Private refExternaField As String

		Private estadoRegistroField As EstadoRegistroType

		Private codigoErrorRegistroField As String

		Private descripcionErrorRegistroField As String

		Private cSVField As String

		Public Property IDFactura() As IDFacturaExpedidaType
			Get
				Return Me.iDFacturaField
			End Get
			Set(value As IDFacturaExpedidaType)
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
				Return Me.estadoRegistroField
			End Get
			Set(value As EstadoRegistroType)
				Me.estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' Same string-held integer code as on the other line types. Parse it before using it for
		''' arithmetic or range checks.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
		Public Property CodigoErrorRegistro() As String
			Get
				Return Me.codigoErrorRegistroField
			End Get
			Set(value As String)
				Me.codigoErrorRegistroField = value
			End Set
		End Property

		Public Property DescripcionErrorRegistro() As String
			Get
				Return Me.descripcionErrorRegistroField
			End Get
			Set(value As String)
				Me.descripcionErrorRegistroField = value
			End Set
		End Property

		Public Property CSV() As String
			Get
				Return Me.cSVField
			End Get
			Set(value As String)
				Me.cSVField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' A reply line for a payment record, read from RespuestaLRBajaFRecibidasPagosType. Unlike the
	''' other Baja lines it has no RefExterna and no CSV. Code that reads those members through a
	''' shared pattern must treat this type separately.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaRecibidaPagoType

		''' <summary>
		''' Uses the same identifier type as RespuestaRecibidaBajaType, so the lines of the payment
		''' reply and the received-invoice reply can be matched on IDFactura.
		''' </summary>
		Private iDFacturaField As IDFacturaRecibidaNombreBCType

		Private estadoRegistroField As EstadoRegistroType

		Private codigoErrorRegistroField As String

		Private descripcionErrorRegistroField As String

		Public Property IDFactura() As IDFacturaRecibidaNombreBCType
			Get
				Return Me.iDFacturaField
			End Get
			Set(value As IDFacturaRecibidaNombreBCType)
				Me.iDFacturaField = value
			End Set
		End Property

		Public Property EstadoRegistro() As EstadoRegistroType
			Get
				Return Me.estadoRegistroField
			End Get
			Set(value As EstadoRegistroType)
				Me.estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' Error code as text, declared as xs:integer in the schema. It is the only error field
		''' besides the free-text description.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
		Public Property CodigoErrorRegistro() As String
			Get
				Return Me.codigoErrorRegistroField
			End Get
			Set(value As String)
				Me.codigoErrorRegistroField = value
			End Set
		End Property

		Public Property DescripcionErrorRegistro() As String
			Get
				Return Me.descripcionErrorRegistroField
			End Get
			Set(value As String)
				Me.descripcionErrorRegistroField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' This is the base type for every batch reply in this namespace. Each XmlInclude lets the
	''' serializer recognise one subclass when a member or root is declared as this base type, and
	''' the subclass is then written with xsi:type. A new subclass needs its own XmlInclude added
	''' here, or the serializer will reject it as an unexpected type.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd"), _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOperacionesSegurosType)), _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaAgenciasViajesType)), _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaIMetalicoType)), _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOComunitariasType)), _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaBienesInversionType)), _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasType)), _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFEmitidasType)), _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasPagosType))> _
	Public Class RespuestaComunBajaType

		''' <summary>
		''' This is the CSV for the whole submission. Most line types carry their own CSV as well,
		''' and each line may have a different one.
		''' </summary>
		Private cSVField As String

		''' <summary>
		''' Its type is declared in the SuministroInformacion schema namespace. The
		''' DatosPresentacion element itself belongs to this type's RespuestaSuministro namespace,
		''' while its children follow the other namespace.
		''' </summary>
		Private datosPresentacionField As DatosPresentacionType

		''' <summary>
		''' This is the same header class that SuministroInformacionBaja uses, so a change to
		''' CabeceraAlvirioBaja affects both the request-side and reply-side XML.
		''' </summary>
		Private cabeceraField As CabeceraAlvirioBaja

		''' <summary>
		''' Holds the batch-level status, typed EstadoEnvioType. It is separate from the
		''' EstadoRegistro on each line, and the code does not derive one from the other.
		''' </summary>
		Private estadoEnvioField As EstadoEnvioType

		Public Property CSV() As String
			Get
				Return Me.cSVField
			End Get
			Set(value As String)
				Me.cSVField = value
			End Set
		End Property

		Public Property DatosPresentacion() As DatosPresentacionType
			Get
				Return Me.datosPresentacionField
			End Get
			Set(value As DatosPresentacionType)
				Me.datosPresentacionField = value
			End Set
		End Property

		''' <summary>
		''' The property exposes the shared header directly. Setting it stores the given reference,
		''' so a CabeceraAlvirioBaja placed on both this reply and a SuministroInformacionBaja is
		''' one object, and a change through either is seen by both.
		''' </summary>
		Public Property Cabecera() As CabeceraAlvirioBaja
			Get
				Return Me.cabeceraField
			End Get
			Set(value As CabeceraAlvirioBaja)
				Me.cabeceraField = value
			End Set
		End Property

		Public Property EstadoEnvio() As EstadoEnvioType
			Get
				Return Me.estadoEnvioField
			End Get
			Set(value As EstadoEnvioType)
				Me.estadoEnvioField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Presentation data carried in the reply. Because of its XmlType namespace, the serializer
	''' expects NIFPresentador and TimestampPresentacion in the SuministroInformacion schema
	''' namespace, not in the reply namespace.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
	Public Class DatosPresentacionType

		Private nIFPresentadorField As String

		''' <summary>
		''' The timestamp is kept as a plain String with no DataType. The serializer does not parse
		''' or validate it as a date, so callers must convert and check it themselves.
		''' </summary>
		Private timestampPresentacionField As String

		Public Property NIFPresentador() As String
			Get
				Return Me.nIFPresentadorField
			End Get
			Set(value As String)
				Me.nIFPresentadorField = value
			End Set
		End Property

		Public Property TimestampPresentacion() As String
			Get
				Return Me.timestampPresentacionField
			End Get
			Set(value As String)
				Me.timestampPresentacionField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The header shared by SuministroInformacionBaja and RespuestaComunBajaType. Its fields sit in
	''' the SuministroInformacion namespace whichever root contains it.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
	Public Class CabeceraAlvirioBaja

		''' <summary>
		''' Holds the version as VersionAlvirioType. No default is assigned in this class, so the
		''' version written is whatever the caller sets or the type's default value.
		''' </summary>
		Private iDVersionAlvirioField As VersionAlvirioType

		''' <summary>
		''' The holder is a PersonaFisicaJuridicaESType. This is a different type from the
		''' PersonaFisicaJuridicaType used for Contraparte on the line classes further down.
		''' </summary>
		Private titularField As PersonaFisicaJuridicaESType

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
	End Class

	''' <summary>
	''' The party identity used by the header. It holds the name, the NIF and an optional
	''' representative NIF, all as unvalidated strings.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
	Public Class PersonaFisicaJuridicaESType

		Private nombreRazonField As String

		''' <summary>
		''' Nothing here links this field to NIF. It can be set or left Nothing independently, and
		''' when it is Nothing the element is left out of the output.
		''' </summary>
		Private nIFRepresentanteField As String

		''' <summary>
		''' The NIF is declared after NIFRepresentante, so it is written after it, matching the
		''' element order the schema sequence expects.
		''' </summary>
		Private nIFField As String

		Public Property NombreRazon() As String
			Get
				Return Me.nombreRazonField
			End Get
			Set(value As String)
				Me.nombreRazonField = value
			End Set
		End Property

		Public Property NIFRepresentante() As String
			Get
				Return Me.nIFRepresentanteField
			End Get
			Set(value As String)
				Me.nIFRepresentanteField = value
			End Set
		End Property

		Public Property NIF() As String
			Get
				Return Me.nIFField
			End Get
			Set(value As String)
				Me.nIFField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The batch reply whose lines are RespuestaOperacionesSegurosBajaType. All the batch-level
	''' fields come from RespuestaComunBajaType, and only the line array is added here.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaLRBajaOperacionesSegurosType
		Inherits RespuestaComunBajaType

		Private respuestaLineaField() As RespuestaOperacionesSegurosBajaType

		''' <summary>
		''' With XmlElement on an array, each entry is written as a repeated sibling RespuestaLinea
		''' element with no wrapper. A reply without any such element leaves the array Nothing
		''' rather than empty, so check for Nothing before looping.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaOperacionesSegurosBajaType()
			Get
				Return Me.respuestaLineaField
			End Get
			Set(value As RespuestaOperacionesSegurosBajaType())
				Me.respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The batch reply whose lines are RespuestaAgenciasViajesBajaType. Its structure matches the
	''' other subclasses, and only the line element type differs.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaLRBajaAgenciasViajesType
		Inherits RespuestaComunBajaType

		Private respuestaLineaField() As RespuestaAgenciasViajesBajaType

		''' <summary>
		''' The element name is the same RespuestaLinea as in the other subclasses, so the
		''' serializer relies on xsi:type or the root type, not on the element name, to decide which
		''' line class to build.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaAgenciasViajesBajaType()
			Get
				Return Me.respuestaLineaField
			End Get
			Set(value As RespuestaAgenciasViajesBajaType())
				Me.respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The batch reply whose lines are RespuestaMetalicoBajaType. It is registered on the base
	''' through XmlInclude like its siblings.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaLRBajaIMetalicoType
		Inherits RespuestaComunBajaType

		Private respuestaLineaField() As RespuestaMetalicoBajaType

		''' <summary>
		''' This is a flat repeated element like the other subclasses. Setting the array to Nothing
		''' writes no RespuestaLinea elements at all.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaMetalicoBajaType()
			Get
				Return Me.respuestaLineaField
			End Get
			Set(value As RespuestaMetalicoBajaType())
				Me.respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The batch reply whose lines are RespuestaComunitariaBajaType, defined at the top of this
	''' namespace.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaLRBajaOComunitariasType
		Inherits RespuestaComunBajaType

		Private respuestaLineaField() As RespuestaComunitariaBajaType

		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaComunitariaBajaType()
			Get
				Return Me.respuestaLineaField
			End Get
			Set(value As RespuestaComunitariaBajaType())
				Me.respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The batch reply whose lines are RespuestaBienBajaType. These are the only Baja lines that
	''' carry PeriodoLiquidacion and IdentificacionBien.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaLRBajaBienesInversionType
		Inherits RespuestaComunBajaType

		Private respuestaLineaField() As RespuestaBienBajaType

		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaBienBajaType()
			Get
				Return Me.respuestaLineaField
			End Get
			Set(value As RespuestaBienBajaType())
				Me.respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The batch reply whose lines are RespuestaRecibidaBajaType, keyed by
	''' IDFacturaRecibidaNombreBCType.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaLRBajaFRecibidasType
		Inherits RespuestaComunBajaType

		Private respuestaLineaField() As RespuestaRecibidaBajaType

		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaRecibidaBajaType()
			Get
				Return Me.respuestaLineaField
			End Get
			Set(value As RespuestaRecibidaBajaType())
				Me.respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The batch reply whose lines are RespuestaExpedidaBajaType, keyed by IDFacturaExpedidaType.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaLRBajaFEmitidasType
		Inherits RespuestaComunBajaType

		Private respuestaLineaField() As RespuestaExpedidaBajaType

		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaExpedidaBajaType()
			Get
				Return Me.respuestaLineaField
			End Get
			Set(value As RespuestaExpedidaBajaType())
				Me.respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The batch reply whose lines are RespuestaRecibidaPagoType. Code that reads line CSVs must
	''' skip this subclass, because its lines have no CSV member.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaLRBajaFRecibidasPagosType
		Inherits RespuestaComunBajaType

		Private respuestaLineaField() As RespuestaRecibidaPagoType

		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaRecibidaPagoType()
			Get
				Return Me.respuestaLineaField
			End Get
			Set(value As RespuestaRecibidaPagoType())
				Me.respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The request-side root, declared in the SuministroInformacion namespace. Its only content is
	''' the shared Cabecera, so any other request data is not modelled by this class.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
	Public Class SuministroInformacionBaja

		Private cabeceraField As CabeceraAlvirioBaja

		Public Property Cabecera() As CabeceraAlvirioBaja
			Get
				Return Me.cabeceraField
			End Get
			Set(value As CabeceraAlvirioBaja)
				Me.cabeceraField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' A line shape used for OperacionesSeguros replies. It is not the
	''' RespuestaOperacionesSegurosBajaType used by the Baja batch above. Besides the status and
	''' error fields, it carries PeriodoLiquidacion, Contraparte, ClaveOperacion and an optional
	''' RegistroDuplicado block.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaOperacionesSegurosType

		Private periodoLiquidacionField As RespuestaOperacionesSegurosTypePeriodoLiquidacion

		''' <summary>
		''' Contraparte is a PersonaFisicaJuridicaType, not the PersonaFisicaJuridicaESType used in
		''' the header. The two cannot be assigned to each other.
		''' </summary>
		Private contraparteField As PersonaFisicaJuridicaType

		''' <summary>
		''' ClaveOperacion appears only on this line class. RespuestaAgenciasViajesType and
		''' RespuestaMetalicoType have the same shape without it.
		''' </summary>
		Private claveOperacionField As ClaveOperacionType

		Private estadoRegistroField As EstadoRegistroType

		Private codigoErrorRegistroField As String

		Private descripcionErrorRegistroField As String

		Private cSVField As String

		''' <summary>
		''' RegistroDuplicadoType reports its status as EstadoRegistroALVIRIOType rather than
		''' EstadoRegistroType. The two status values are separate types and cannot be compared or
		''' copied as one another.
		''' </summary>
		Private registroDuplicadoField As RegistroDuplicadoType

		Public Property PeriodoLiquidacion() As RespuestaOperacionesSegurosTypePeriodoLiquidacion
			Get
				Return Me.periodoLiquidacionField
			End Get
			Set(value As RespuestaOperacionesSegurosTypePeriodoLiquidacion)
				Me.periodoLiquidacionField = value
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

		Public Property ClaveOperacion() As ClaveOperacionType
			Get
				Return Me.claveOperacionField
			End Get
			Set(value As ClaveOperacionType)
				Me.claveOperacionField = value
			End Set
		End Property

		Public Property EstadoRegistro() As EstadoRegistroType
			Get
				Return Me.estadoRegistroField
			End Get
			Set(value As EstadoRegistroType)
				Me.estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' Error code held as a string. It is separate from the CodigoErrorRegistro inside
		''' RegistroDuplicado, and the two can differ on one line.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
		Public Property CodigoErrorRegistro() As String
			Get
				Return Me.codigoErrorRegistroField
			End Get
			Set(value As String)
				Me.codigoErrorRegistroField = value
			End Set
		End Property

		Public Property DescripcionErrorRegistro() As String
			Get
				Return Me.descripcionErrorRegistroField
			End Get
			Set(value As String)
				Me.descripcionErrorRegistroField = value
			End Set
		End Property

		Public Property CSV() As String
			Get
				Return Me.cSVField
			End Get
			Set(value As String)
				Me.cSVField = value
			End Set
		End Property

		''' <summary>
		''' RegistroDuplicado is Nothing unless the reply includes the element, so read its status
		''' only after a null check.
		''' </summary>
		Public Property RegistroDuplicado() As RegistroDuplicadoType
			Get
				Return Me.registroDuplicadoField
			End Get
			Set(value As RegistroDuplicadoType)
				Me.registroDuplicadoField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The anonymous PeriodoLiquidacion holder for RespuestaOperacionesSegurosType. It has the same
	''' two members as the other PeriodoLiquidacion classes but is a separate type.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaOperacionesSegurosTypePeriodoLiquidacion

		Private ejercicioField As String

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
	''' The nested duplicate-record block. It is declared in the SuministroInformacion namespace, so
	''' its children are read from that namespace even when it sits inside a reply-namespace line.
	''' It has no CSV and no RefExterna.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
	Public Class RegistroDuplicadoType

		Private estadoRegistroField As EstadoRegistroALVIRIOType

		Private codigoErrorRegistroField As String

		Private descripcionErrorRegistroField As String

		''' <summary>
		''' This is EstadoRegistroALVIRIOType, not EstadoRegistroType, unlike the EstadoRegistro
		''' property on the line classes.
		''' </summary>
		Public Property EstadoRegistro() As EstadoRegistroALVIRIOType
			Get
				Return Me.estadoRegistroField
			End Get
			Set(value As EstadoRegistroALVIRIOType)
				Me.estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' The schema declares xs:integer, and the value is held as text. This code belongs to the
		''' duplicate record, not to the line that contains it.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
		Public Property CodigoErrorRegistro() As String
			Get
				Return Me.codigoErrorRegistroField
			End Get
			Set(value As String)
				Me.codigoErrorRegistroField = value
			End Set
		End Property

		Public Property DescripcionErrorRegistro() As String
			Get
				Return Me.descripcionErrorRegistroField
			End Get
			Set(value As String)
				Me.descripcionErrorRegistroField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' A line shape used for AgenciasViajes replies. It holds the same members as
	''' RespuestaOperacionesSegurosType except ClaveOperacion, and it is distinct from
	''' RespuestaAgenciasViajesBajaType.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaAgenciasViajesType

		Private periodoLiquidacionField As RespuestaAgenciasViajesTypePeriodoLiquidacion

		Private contraparteField As PersonaFisicaJuridicaType

		Private estadoRegistroField As EstadoRegistroType

		Private codigoErrorRegistroField As String

		Private descripcionErrorRegistroField As String

		Private cSVField As String

		''' <summary>
		''' This field is optional and typed RegistroDuplicadoType, so its status uses
		''' EstadoRegistroALVIRIOType rather than this class's EstadoRegistroType.
		''' </summary>
		Private registroDuplicadoField As RegistroDuplicadoType

		Public Property PeriodoLiquidacion() As RespuestaAgenciasViajesTypePeriodoLiquidacion
			Get
				Return Me.periodoLiquidacionField
			End Get
			Set(value As RespuestaAgenciasViajesTypePeriodoLiquidacion)
				Me.periodoLiquidacionField = value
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

		Public Property EstadoRegistro() As EstadoRegistroType
			Get
				Return Me.estadoRegistroField
			End Get
			Set(value As EstadoRegistroType)
				Me.estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' The line-level error code, held as text although the schema marks it as xs:integer.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
		Public Property CodigoErrorRegistro() As String
			Get
				Return Me.codigoErrorRegistroField
			End Get
			Set(value As String)
				Me.codigoErrorRegistroField = value
			End Set
		End Property

		Public Property DescripcionErrorRegistro() As String
			Get
				Return Me.descripcionErrorRegistroField
			End Get
			Set(value As String)
				Me.descripcionErrorRegistroField = value
			End Set
		End Property

		Public Property CSV() As String
			Get
				Return Me.cSVField
			End Get
			Set(value As String)
				Me.cSVField = value
			End Set
		End Property

		Public Property RegistroDuplicado() As RegistroDuplicadoType
			Get
				Return Me.registroDuplicadoField
			End Get
			Set(value As RegistroDuplicadoType)
				Me.registroDuplicadoField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The anonymous PeriodoLiquidacion holder for RespuestaAgenciasViajesType. It cannot be
	''' assigned from or to the other PeriodoLiquidacion classes.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaAgenciasViajesTypePeriodoLiquidacion

		Private ejercicioField As String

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
	''' A line shape used for Metalico replies. Its members match RespuestaAgenciasViajesType one
	''' for one, but the classes are unrelated types, so shared handling has to go through separate
	''' code or reflection.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaMetalicoType

		Private periodoLiquidacionField As RespuestaMetalicoTypePeriodoLiquidacion

		''' <summary>
		''' Same PersonaFisicaJuridicaType used by the other non-Baja line classes. When it is
		''' Nothing, the element is left out of the output.
		''' </summary>
		Private contraparteField As PersonaFisicaJuridicaType

		Private estadoRegistroField As EstadoRegistroType

		Private codigoErrorRegistroField As String

		Private descripcionErrorRegistroField As String

		Private cSVField As String

		Private registroDuplicadoField As RegistroDuplicadoType

		Public Property PeriodoLiquidacion() As RespuestaMetalicoTypePeriodoLiquidacion
			Get
				Return Me.periodoLiquidacionField
			End Get
			Set(value As RespuestaMetalicoTypePeriodoLiquidacion)
				Me.periodoLiquidacionField = value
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

		Public Property EstadoRegistro() As EstadoRegistroType
			Get
				Return Me.estadoRegistroField
			End Get
			Set(value As EstadoRegistroType)
				Me.estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' Error code as a string carrying an xs:integer value. It is not converted or
		''' range-checked by this class.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
		Public Property CodigoErrorRegistro() As String
			Get
				Return Me.codigoErrorRegistroField
			End Get
			Set(value As String)
				Me.codigoErrorRegistroField = value
			End Set
		End Property

		Public Property DescripcionErrorRegistro() As String
			Get
				Return Me.descripcionErrorRegistroField
			End Get
			Set(value As String)
				Me.descripcionErrorRegistroField = value
			End Set
		End Property

		Public Property CSV() As String
			Get
				Return Me.cSVField
			End Get
			Set(value As String)
				Me.cSVField = value
			End Set
		End Property

		''' <summary>
		''' This field is Nothing when the reply has no duplicate block. The status inside it uses
		''' the ALVIRIO status type.
		''' </summary>
		Public Property RegistroDuplicado() As RegistroDuplicadoType
			Get
				Return Me.registroDuplicadoField
			End Get
			Set(value As RegistroDuplicadoType)
				Me.registroDuplicadoField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The anonymous PeriodoLiquidacion holder for RespuestaMetalicoType. It has the same shape as
	''' the other three holders, and all of them map to inline schema types.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> _
	Public Class RespuestaMetalicoTypePeriodoLiquidacion

		''' <summary>
		''' The year is kept as text exactly as it appears in the XML, and no numeric conversion or
		''' check is applied here.
		''' </summary>
		Private ejercicioField As String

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

End Namespace
