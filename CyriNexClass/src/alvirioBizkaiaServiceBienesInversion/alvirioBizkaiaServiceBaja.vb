' Defines the data classes that XmlSerializer maps to and from the Alvirio cancellation request
' and the submission response documents. Each class keeps private backing fields behind public
' get/set properties and has no logic of its own. A cancellation request is a
' SuministroInformacionBaja holding a CabeceraAlvirioBaja. A response is a RespuestaLRBaja wrapper
' whose RespuestaLinea array holds the lines, and the line classes in this file share a tail of
' EstadoRegistro, CodigoErrorRegistro, DescripcionErrorRegistro, CSV and RegistroDuplicado. The
' XmlType namespace of each class decides how its children are qualified, so one document mixes
' the SuministroInformacion and RespuestaSuministro namespaces. The serializer reads and writes
' these properties by reflection, so their names, types and declaration order fix the XML shape.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServiceBienesInversion

	''' <summary>
	''' Records who presented a submission and when, as two text elements in the
	''' SuministroInformacion namespace. RespuestaComunAltaType embeds it as DatosPresentacion, so
	''' inside a response these children carry the request-side namespace, not the response one.
	''' DebuggerStepThrough, used on every class here, makes the debugger step over these trivial
	''' accessors.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>
	Public Class DatosPresentacionType
		''' <summary>
		''' Plain text with no format check in this class. Whatever identifier the server sends
		''' round-trips unchanged, and a Nothing value is simply left out of the output.
		''' </summary>
		Private nIFPresentadorField As String
		''' <summary>
		''' Held as a String rather than a DateTime, so the serializer never parses or reformats it.
		''' The value comes back exactly as written, and any caller that needs a date has to parse
		''' it itself.
		''' </summary>
		Private timestampPresentacionField As String
		Public Property NIFPresentador() As String
			Get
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

	''' <summary>
	''' This is the cancellation header. Unlike CabeceraAlvirio it has no TipoComunicacion, so it
	''' carries only the schema version and the holder. Element order is IDVersionAlvirio, then Titular.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>
	Public Class CabeceraAlvirioBaja
		''' <summary>
		''' Both header members are reference types. If either is left Nothing, the serializer
		''' writes no element for it, so both must be set for the header to contain both parts.
		''' </summary>
		Private iDVersionAlvirioField As VersionAlvirioType
		Private titularField As PersonaFisicaJuridicaESType
		Public Property IDVersionAlvirio() As VersionAlvirioType
			Get
				Return iDVersionAlvirioField
			End Get
			Set(ByVal value As VersionAlvirioType)
				iDVersionAlvirioField = value
			End Set
		End Property
		''' <summary>
		''' Uses PersonaFisicaJuridicaESType, which is a different class from the
		''' PersonaFisicaJuridicaType used for Contraparte on response lines. Values of one cannot
		''' be assigned to the other.
		''' </summary>
		Public Property Titular() As PersonaFisicaJuridicaESType
			Get
				Return titularField
			End Get
			Set(ByVal value As PersonaFisicaJuridicaESType)
				titularField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Identifies a person or entity by NombreRazon and NIF, with a separate NIFRepresentante. Both
	''' CabeceraAlvirio and CabeceraAlvirioBaja use it as their Titular, so a change here alters
	''' both headers.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>
	Public Class PersonaFisicaJuridicaESType
		''' <summary>
		''' All three members are Strings with no length or format checks. Validation, if any,
		''' happens outside these classes.
		''' </summary>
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
		''' <summary>
		''' This property is declared between NombreRazon and NIF, so its element is written second.
		''' Moving the property changes the element order the serializer produces.
		''' </summary>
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
	''' Adds only a typed RespuestaLinea array to what it inherits from RespuestaComunBajaType. The
	''' seven classes that follow use the same pattern and differ only in the element type of that
	''' array.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaLRBajaOperacionesSegurosType
		Inherits RespuestaComunBajaType
		Private respuestaLineaField() As RespuestaOperacionesSegurosBajaType
		''' <summary>
		''' Putting XmlElement on an array makes each item a sibling RespuestaLinea element directly
		''' under the response, with no wrapping element. A Nothing array writes no RespuestaLinea
		''' elements at all.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaOperacionesSegurosBajaType()
			Get
				Return respuestaLineaField
			End Get
			Set(ByVal value() As RespuestaOperacionesSegurosBajaType)
				respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Same shape as the other Baja wrappers. Its lines deserialize as
	''' RespuestaAgenciasViajesBajaType.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaLRBajaAgenciasViajesType
		Inherits RespuestaComunBajaType
		Private respuestaLineaField() As RespuestaAgenciasViajesBajaType
		''' <summary>
		''' Every wrapper uses the element name RespuestaLinea, so the XML alone does not tell the
		''' line kinds apart. The wrapper class chosen for deserialization decides which line type
		''' each element becomes.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaAgenciasViajesBajaType()
			Get
				Return respuestaLineaField
			End Get
			Set(ByVal value() As RespuestaAgenciasViajesBajaType)
				respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The class name keeps the IMetalico spelling while the line type is
	''' RespuestaMetalicoBajaType. Only the line type and the element name RespuestaLinea affect the
	''' XML.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaLRBajaIMetalicoType
		Inherits RespuestaComunBajaType
		Private respuestaLineaField() As RespuestaMetalicoBajaType
		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaMetalicoBajaType()
			Get
				Return respuestaLineaField
			End Get
			Set(ByVal value() As RespuestaMetalicoBajaType)
				respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Wrapper whose lines are RespuestaComunitariaBajaType. Apart from that type, it is identical
	''' to the other Baja wrappers.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaLRBajaOComunitariasType
		Inherits RespuestaComunBajaType
		Private respuestaLineaField() As RespuestaComunitariaBajaType
		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaComunitariaBajaType()
			Get
				Return respuestaLineaField
			End Get
			Set(ByVal value() As RespuestaComunitariaBajaType)
				respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Wrapper whose lines are RespuestaBienBajaType, sharing the inherited members of
	''' RespuestaComunBajaType with every other Baja wrapper.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaLRBajaBienesInversionType
		Inherits RespuestaComunBajaType
		Private respuestaLineaField() As RespuestaBienBajaType
		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaBienBajaType()
			Get
				Return respuestaLineaField
			End Get
			Set(ByVal value() As RespuestaBienBajaType)
				respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Wrapper whose lines are RespuestaRecibidaBajaType. Each line is read from a RespuestaLinea
	''' element in the RespuestaSuministro namespace.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaLRBajaFRecibidasType
		Inherits RespuestaComunBajaType
		Private respuestaLineaField() As RespuestaRecibidaBajaType
		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaRecibidaBajaType()
			Get
				Return respuestaLineaField
			End Get
			Set(ByVal value() As RespuestaRecibidaBajaType)
				respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Wrapper whose lines are RespuestaExpedidaBajaType. Its structure matches the other wrappers
	''' member for member.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaLRBajaFEmitidasType
		Inherits RespuestaComunBajaType
		Private respuestaLineaField() As RespuestaExpedidaBajaType
		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaExpedidaBajaType()
			Get
				Return respuestaLineaField
			End Get
			Set(ByVal value() As RespuestaExpedidaBajaType)
				respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Unlike the other wrappers, its line type RespuestaRecibidaPagoType has no Baja in its name.
	''' The element name is still RespuestaLinea, and the inherited members are the same.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaLRBajaFRecibidasPagosType
		Inherits RespuestaComunBajaType
		Private respuestaLineaField() As RespuestaRecibidaPagoType
		<System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")> _
		Public Property RespuestaLinea() As RespuestaRecibidaPagoType()
			Get
				Return respuestaLineaField
			End Get
			Set(ByVal value() As RespuestaRecibidaPagoType)
				respuestaLineaField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The whole content of the cancellation document is its header. If Cabecera is left Nothing,
	''' the serialized document has no child elements.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>
	Public Class SuministroInformacionBaja
		Private cabeceraField As CabeceraAlvirioBaja
		Public Property Cabecera() As CabeceraAlvirioBaja
			Get
				Return cabeceraField
			End Get
			Set(ByVal value As CabeceraAlvirioBaja)
				cabeceraField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The only response line in this file that carries a ClaveOperacion. Otherwise it pairs a
	''' PeriodoLiquidacion and a Contraparte with the per-line status tail shared by the other line
	''' classes.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaOperacionesSegurosType
		''' <summary>
		''' Typed with this class's own nested period class. Even though the four PeriodoLiquidacion
		''' classes here have the same members, a period from another line type cannot be assigned
		''' to this one.
		''' </summary>
		Private periodoLiquidacionField As RespuestaOperacionesSegurosTypePeriodoLiquidacion
		''' <summary>
		''' Contraparte is PersonaFisicaJuridicaType, not the ES variant used for header holders.
		''' The two are separate classes.
		''' </summary>
		Private contraparteField As PersonaFisicaJuridicaType
		Private claveOperacionField As ClaveOperacionType
		Private estadoRegistroField As EstadoRegistroType
		Private codigoErrorRegistroField As String
		Private descripcionErrorRegistroField As String
		Private cSVField As String
		''' <summary>
		''' References the SuministroInformacion-namespace type RegistroDuplicadoType from inside a
		''' RespuestaSuministro line, so its children take the other namespace. It stays Nothing,
		''' and is not written, unless the response includes it.
		''' </summary>
		Private registroDuplicadoField As RegistroDuplicadoType

		Public Property PeriodoLiquidacion() As RespuestaOperacionesSegurosTypePeriodoLiquidacion
			Get
				Return periodoLiquidacionField
			End Get
			Set(ByVal value As RespuestaOperacionesSegurosTypePeriodoLiquidacion)
				periodoLiquidacionField = value
			End Set
		End Property

		Public Property Contraparte() As PersonaFisicaJuridicaType
			Get
				Return contraparteField
			End Get
			Set(ByVal value As PersonaFisicaJuridicaType)
				contraparteField = value
			End Set
		End Property

		Public Property ClaveOperacion() As ClaveOperacionType
			Get
				Return claveOperacionField
			End Get
			Set(ByVal value As ClaveOperacionType)
				claveOperacionField = value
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
		''' Declared as xs:integer but held as a String, so the serializer does not convert it into
		''' a .NET number and its size is not limited by any numeric type. Compare it as text or
		''' parse it explicitly.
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

		''' <summary>
		''' Text only, with no format rule in this class. The same CSV member also appears on
		''' RespuestaComunAltaType at the response level.
		''' </summary>
		Public Property CSV() As String
			Get
				Return cSVField
			End Get
			Set(ByVal value As String)
				cSVField = value
			End Set
		End Property
		Public Property RegistroDuplicado() As RegistroDuplicadoType
			Get
				Return registroDuplicadoField
			End Get
			Set(ByVal value As RegistroDuplicadoType)
				registroDuplicadoField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' AnonymousType:=True maps this class to a complex type defined inline under its parent
	''' element, so it has no named schema type of its own. That is why each line type needs its own
	''' copy of this class.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
												[Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaOperacionesSegurosTypePeriodoLiquidacion

		''' <summary>
		''' Kept as a String, so no numeric parsing or range check happens on it here. A value such
		''' as a four-digit number is stored exactly as the text received.
		''' </summary>
		Private ejercicioField As String

		''' <summary>
		''' An element whose type, TipoPeriodoType, is defined elsewhere. Its declaration after
		''' Ejercicio makes it the second child element of the period.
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
	''' The state here is EstadoRegistroALVIRIOType, a different type from the EstadoRegistroType on
	''' each response line, so the two cannot be assigned to each other directly. This type is
	''' declared in the SuministroInformacion namespace. Its children are therefore qualified with
	''' that URI even when it is nested inside a RespuestaSuministro response line.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>
	Public Class RegistroDuplicadoType
		''' <summary>
		''' The duplicate record has its own status, error code and description, distinct from the
		''' status of the line that contains it. Callers reading a line's outcome should check both
		''' EstadoRegistro members.
		''' </summary>
		Private estadoRegistroField As EstadoRegistroALVIRIOType
		Private codigoErrorRegistroField As String
		Private descripcionErrorRegistroField As String
		Public Property EstadoRegistro() As EstadoRegistroALVIRIOType
			Get
				Return estadoRegistroField
			End Get
			Set(ByVal value As EstadoRegistroALVIRIOType)
				estadoRegistroField = value
			End Set
		End Property
		''' <summary>
		''' Like the line-level code, it is an xs:integer kept as text, so no numeric conversion or
		''' overflow can occur while deserializing it.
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
	End Class

	''' <summary>
	''' Response line for one record, identified by PeriodoLiquidacion and Contraparte and followed
	''' by the shared status tail. Its shape matches RespuestaMetalicoType except for the type of
	''' the period class.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaAgenciasViajesType
		Private periodoLiquidacionField As RespuestaAgenciasViajesTypePeriodoLiquidacion
		Private contraparteField As PersonaFisicaJuridicaType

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
		''' <summary>
		''' These fields are declared after the first two properties, but field placement has no
		''' effect on the output. Only the order of the public properties sets the element order:
		''' PeriodoLiquidacion, Contraparte, EstadoRegistro, CodigoErrorRegistro,
		''' DescripcionErrorRegistro, CSV, RegistroDuplicado.
		''' </summary>
		Private estadoRegistroField As EstadoRegistroType
		Private codigoErrorRegistroField As String
		Private descripcionErrorRegistroField As String
		Private cSVField As String
		Private registroDuplicadoField As RegistroDuplicadoType

		Public Property EstadoRegistro() As EstadoRegistroType
			Get
				Return estadoRegistroField
			End Get
			Set(ByVal value As EstadoRegistroType)
				estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' Same xs:integer-as-String mapping as on the other line types. Because it is text, a code
		''' such as 0042 keeps its leading zeros when re-serialized.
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
		Public Property RegistroDuplicado() As RegistroDuplicadoType
			Get
				Return registroDuplicadoField
			End Get
			Set(ByVal value As RegistroDuplicadoType)
				registroDuplicadoField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Anonymous nested period type owned by RespuestaAgenciasViajesType. Its members match the
	''' other PeriodoLiquidacion classes, but the type is distinct.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
												[Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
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
	''' Line type with the same members, in the same order, as RespuestaAgenciasViajesType. The two
	''' are still separate classes, so code handling both must treat each one on its own.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaMetalicoType
		''' <summary>
		''' The period type belongs to this class alone, which keeps its anonymous schema definition
		''' tied to this element.
		''' </summary>
		Private periodoLiquidacionField As RespuestaMetalicoTypePeriodoLiquidacion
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
				Return estadoRegistroField
			End Get
			Set(ByVal value As EstadoRegistroType)
				estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' Stored as text for the xs:integer element, so an empty or non-numeric value is not
		''' rejected by this class.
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
		Public Property RegistroDuplicado() As RegistroDuplicadoType
			Get
				Return registroDuplicadoField
			End Get
			Set(ByVal value As RegistroDuplicadoType)
				registroDuplicadoField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Anonymous period type used only by RespuestaMetalicoType. Ejercicio is written before
	''' Periodo.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
												[Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaMetalicoTypePeriodoLiquidacion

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
	''' Line identified by an IDFactura of IDFacturaComunitariaType plus a RefExterna, and it has no
	''' PeriodoLiquidacion or Contraparte. RespuestaBienType reuses the same invoice identifier
	''' type.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaComunitariaType
		Private iDFacturaField As IDFacturaComunitariaType
		''' <summary>
		''' A free text reference with no checks here. Being a String, it is omitted from the output
		''' when Nothing.
		''' </summary>
		Private refExternaField As String
		Private estadoRegistroField As EstadoRegistroType
		Private codigoErrorRegistroField As String
		Private descripcionErrorRegistroField As String
		Private cSVField As String
		Private registroDuplicadoField As RegistroDuplicadoType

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
				Return estadoRegistroField
			End Get
			Set(ByVal value As EstadoRegistroType)
				estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' The same xs:integer-as-String mapping as the other line types.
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
		Public Property RegistroDuplicado() As RegistroDuplicadoType
			Get
				Return registroDuplicadoField
			End Get
			Set(ByVal value As RegistroDuplicadoType)
				registroDuplicadoField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' The richest line type in this file. It has a period, an IDFacturaComunitariaType invoice
	''' identifier, an IdentificacionBien text and a RefExterna, all declared before the shared
	''' status tail and written in that order.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaBienType
		Private periodoLiquidacionField As RespuestaBienTypePeriodoLiquidacion
		''' <summary>
		''' Typed IDFacturaComunitariaType, the same class RespuestaComunitariaType uses, so invoice
		''' identifiers can be shared between these two line types without conversion.
		''' </summary>
		Private iDFacturaField As IDFacturaComunitariaType
		Private identificacionBienField As String
		Private refExternaField As String
		Private estadoRegistroField As EstadoRegistroType
		Private codigoErrorRegistroField As String
		Private descripcionErrorRegistroField As String
		Private cSVField As String
		Private registroDuplicadoField As RegistroDuplicadoType

		Public Property PeriodoLiquidacion() As RespuestaBienTypePeriodoLiquidacion
			Get
				Return Me.periodoLiquidacionField
			End Get
			Set(value As RespuestaBienTypePeriodoLiquidacion)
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

		''' <summary>
		''' Plain text with no structure imposed here. It is written after IDFactura and before
		''' RefExterna.
		''' </summary>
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
				Return estadoRegistroField
			End Get
			Set(ByVal value As EstadoRegistroType)
				estadoRegistroField = value
			End Set
		End Property

		''' <summary>
		''' The same xs:integer-as-String mapping as the other line types.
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
		Public Property RegistroDuplicado() As RegistroDuplicadoType
			Get
				Return registroDuplicadoField
			End Get
			Set(ByVal value As RegistroDuplicadoType)
				registroDuplicadoField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Anonymous period type for RespuestaBienType only. The same rules apply as for the other
	''' period classes: text Ejercicio, then Periodo.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
												[Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaBienTypePeriodoLiquidacion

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
	''' Line identified by an IDFactura of IDFacturaRecibidaType and a RefExterna. Its invoice
	''' identifier type differs from both the comunitaria and expedida lines.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaRecibidaType
		Private iDFacturaField As IDFacturaRecibidaType
		Private refExternaField As String
		Private estadoRegistroField As EstadoRegistroType
		Private codigoErrorRegistroField As String
		Private descripcionErrorRegistroField As String
		Private cSVField As String
		Private registroDuplicadoField As RegistroDuplicadoType

		''' <summary>
		''' Typed IDFacturaRecibidaType, so an identifier from a RespuestaExpedidaType or
		''' RespuestaComunitariaType line cannot be assigned here directly.
		''' </summary>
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
		''' The same xs:integer-as-String mapping as the other line types.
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
		Public Property RegistroDuplicado() As RegistroDuplicadoType
			Get
				Return registroDuplicadoField
			End Get
			Set(ByVal value As RegistroDuplicadoType)
				registroDuplicadoField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Line identified by an IDFactura of IDFacturaExpedidaType followed by RefExterna and the
	''' shared status tail.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaExpedidaType
		Private iDFacturaField As IDFacturaExpedidaType

		Public Property IDFactura() As IDFacturaExpedidaType
			Get
				Return Me.iDFacturaField
			End Get
			Set(value As IDFacturaExpedidaType)
				Me.iDFacturaField = value
			End Set
		End Property
		''' <summary>
		''' Declaring these fields after the IDFactura property does not affect the output.
		''' IDFactura is still written first because its property is declared first.
		''' </summary>
		Private refExternaField As String
		Private estadoRegistroField As EstadoRegistroType
		Private codigoErrorRegistroField As String
		Private descripcionErrorRegistroField As String
		Private cSVField As String
		Private registroDuplicadoField As RegistroDuplicadoType

		Public Property RefExterna() As String
			Get
				Return refExternaField
			End Get
			Set(ByVal value As String)
				refExternaField = value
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
		''' The same xs:integer-as-String mapping as the other line types.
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
		Public Property RegistroDuplicado() As RegistroDuplicadoType
			Get
				Return registroDuplicadoField
			End Get
			Set(ByVal value As RegistroDuplicadoType)
				registroDuplicadoField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' XmlInclude registers seven response types so the serializer recognizes them when a member
	''' typed as RespuestaComunAltaType holds one of them. It then writes an xsi:type attribute for
	''' them and, on reading, creates the named type. A new subtype of RespuestaComunAltaType must
	''' be added to this list too.
	''' </summary>
	<System.SerializableAttribute(),
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLROperacionesSegurosType)),
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRAgenciasViajesType)),
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRIMetalicoType)),
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLROComunitariasType)),
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBienesInversionType)),
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRFRecibidasType)),
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRFEmitidasType)),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")>
	Public Class RespuestaComunAltaType
		''' <summary>
		''' Response-level CSV, separate from the CSV on each line. Both are plain Strings.
		''' </summary>
		Private cSVField As String

		''' <summary>
		''' Its children are qualified with the SuministroInformacion namespace, following
		''' DatosPresentacionType's own XmlType, even though this element sits in a
		''' RespuestaSuministro document.
		''' </summary>
		Private datosPresentacionField As DatosPresentacionType

		''' <summary>
		''' Uses the full CabeceraAlvirio header, which includes TipoComunicacion, not the shorter
		''' cancellation header.
		''' </summary>
		Private cabeceraField As CabeceraAlvirio

		''' <summary>
		''' The overall status of the submission, separate from the per-line EstadoRegistro values.
		''' The status of each line still has to be checked.
		''' </summary>
		Private estadoEnvioField As EstadoEnvioType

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
	''' This header adds TipoComunicacion after IDVersionAlvirio and Titular. RespuestaComunAltaType
	''' uses it rather than CabeceraAlvirioBaja, so the two headers are not interchangeable.
	''' </summary>
	<System.SerializableAttribute(),
	 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
	 System.Diagnostics.DebuggerStepThroughAttribute(),
	 System.ComponentModel.DesignerCategoryAttribute("code"),
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>
	Public Class CabeceraAlvirio

		''' <summary>
		''' Declared first, so the version element comes before Titular and TipoComunicacion in the
		''' output.
		''' </summary>
		Private iDVersionAlvirioField As VersionAlvirioType

		Private titularField As PersonaFisicaJuridicaESType

		''' <summary>
		''' The member that sets this header apart from CabeceraAlvirioBaja. It is declared last, so
		''' its element is written last.
		''' </summary>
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
End Namespace
