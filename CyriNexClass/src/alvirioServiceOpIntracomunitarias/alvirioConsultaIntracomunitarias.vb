' Plain data holders that XmlSerializer maps to and from the schema namespaces named in their
' XmlType attributes. They cover one base for invoice-register query replies, one base for
' register entries and filters, and three query filters, for insurance operations, travel-agency
' records and cash collections. Every property only reads or writes its backing field, so no value
' is checked or defaulted here. The XmlInclude lists let the serializer handle a subclass held in
' a variable of either base type. Optional elements are switched on or off by the paired Boolean
' Specified properties, which XmlIgnore keeps out of the XML itself.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports ET


Namespace alvirioServiceOpIntracomunitarias
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicacio"& _ 
        "nes/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd"),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRCobrosMetalicoType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRDetOperIntracomunitariasType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRAgenciasViajesType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRBienesInversionType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLROperacionesSegurosType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasEmitidasType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasRecibidasType))>  _
	Partial Public Class RespuestaConsultaLRFacturasType
		Inherits ConsultaInformacion
		
		''' <summary>
		''' Settlement period carried in the reply. Like the other two fields it has no Specified
		''' companion, so the serializer decides from the value alone whether to write it.
		''' </summary>
		Private periodoLiquidacionField As RespuestaConsultaLRFacturasTypePeriodoLiquidacion
		
		''' <summary>
		''' Paging indicator of the reply. Nothing in this class ties it to ResultadoConsulta or to
		''' a filter's ClavePaginacion, so a caller that pages must read it and build the next
		''' filter itself.
		''' </summary>
		Private indicadorPaginacionField As IndicadorPaginacionType
		
		''' <summary>
		''' Query result, stored as given with no check against the period or paging fields.
		''' </summary>
		Private resultadoConsultaField As ResultadoConsultaType
		
		'''<comentarios/>
		Public Property PeriodoLiquidacion() As RespuestaConsultaLRFacturasTypePeriodoLiquidacion
			Get
				Return Me.periodoLiquidacionField
			End Get
			Set
				' The setter accepts any value, Nothing included, and changes nothing else in the
				' object.
				Me.periodoLiquidacionField = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property IndicadorPaginacion() As IndicadorPaginacionType
			Get
				Return Me.indicadorPaginacionField
			End Get
			Set
				Me.indicadorPaginacionField = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property ResultadoConsulta() As ResultadoConsultaType
			Get
				Return Me.resultadoConsultaField
			End Get
			Set
				Me.resultadoConsultaField = value
			End Set
		End Property
	End Class
	
	'''<comentarios/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicacio"& _ 
        "nes/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
	Partial Public Class LRFiltroOperacionesSegurosType
		Inherits RegistroAlvirio
		
		''' <summary>
		''' Counterparty filter. This and the other filter fields follow the inherited
		''' PeriodoLiquidacion in the serialized element, because XmlSerializer writes base-class
		''' members first.
		''' </summary>
		Private contraparteField As ContraparteConsultaType
		
		Private claveOperacionField As ClaveOperacionType
		
		''' <summary>
		''' Serialization switch for ClaveOperacion. While it is False the element is left out even
		''' if ClaveOperacion was set; when reading, the serializer sets it True only if the element
		''' was present.
		''' </summary>
		Private claveOperacionFieldSpecified As Boolean
		
		Private fechaPresentacionField As RangoFechaPresentacionType
		
		''' <summary>
		''' Modified-operation filter, made optional through its own Specified flag below in the
		''' same way as ClaveOperacion.
		''' </summary>
		Private operacionModificadaField As FacturaModificadaType
		
		Private operacionModificadaFieldSpecified As Boolean
		
		''' <summary>
		''' Paging key for this filter type. Each filter class has its own key type, so a key cannot
		''' be moved from one filter to another without conversion.
		''' </summary>
		Private clavePaginacionField As LRFiltroOperacionesSegurosTypeClavePaginacion
		
		'''<comentarios/>
		Public Property Contraparte() As ContraparteConsultaType
			Get
				Return Me.contraparteField
			End Get
			Set
				Me.contraparteField = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property ClaveOperacion() As ClaveOperacionType
			Get
				Return Me.claveOperacionField
			End Get
			Set
				' Assigning a value here does not set ClaveOperacionSpecified. For example,
				' setting ClaveOperacion and serializing while the flag is still False produces
				' XML with no ClaveOperacion element.
				Me.claveOperacionField = value
			End Set
		End Property
		
		'''<comentarios/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ClaveOperacionSpecified() As Boolean
			Get
				Return Me.claveOperacionFieldSpecified
			End Get
			Set
				' Clearing this to False drops the element on the next serialization without
				' altering the stored ClaveOperacion.
				Me.claveOperacionFieldSpecified = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property FechaPresentacion() As RangoFechaPresentacionType
			Get
				Return Me.fechaPresentacionField
			End Get
			Set
				Me.fechaPresentacionField = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property OperacionModificada() As FacturaModificadaType
			Get
				Return Me.operacionModificadaField
			End Get
			Set
				' As with ClaveOperacion, OperacionModificadaSpecified must also be set to True,
				' or the value stays out of the XML.
				Me.operacionModificadaField = value
			End Set
		End Property
		
		'''<comentarios/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property OperacionModificadaSpecified() As Boolean
			Get
				Return Me.operacionModificadaFieldSpecified
			End Get
			Set
				' After deserialization this reports whether the XML actually contained an
				' OperacionModificada element.
				Me.operacionModificadaFieldSpecified = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property ClavePaginacion() As LRFiltroOperacionesSegurosTypeClavePaginacion
			Get
				Return Me.clavePaginacionField
			End Get
			Set
				' The stored key goes out with the next serialized filter; the class keeps no
				' other paging state.
				Me.clavePaginacionField = value
			End Set
		End Property
	End Class
	
	'''<comentarios/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicacio"& _ 
        "nes/es/aeat/ssii/fact/ws/SuministroInformacion.xsd"),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroAgenciasViajesType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroCobrosMetalicoType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroOperacionesSegurosType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroDetOperIntracomunitariasType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroBienInversionType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroRecibidasType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroEmitidasType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaOperacionIntracomunitariaType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LROperacionIntracomunitariaType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaBienesInversionType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaCobrosMetalicoType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRCobrosMetalicoType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFacturasRecibidasType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaRecibidasType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaExpedidasType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBienesInversionType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRfacturasEmitidasType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaRegistroLROperacionesSegurosType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LROperacionesSegurosType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRAgenciasViajesType)),  _
	 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaAgenciasViajesType))>  _
	Partial Public Class RegistroAlvirio
		
		''' <summary>
		''' Every filter, record and deletion type listed in XmlInclude inherits this period. That
		''' is why the serializer must know all of them to handle a RegistroAlvirio-typed value. This
		''' period type is a different class from the one in RespuestaConsultaLRFacturasType, so
		''' values cannot be copied between them directly.
		''' </summary>
		Private periodoLiquidacionField As RegistroAlvirioPeriodoLiquidacion
		
		'''<comentarios/>
		Public Property PeriodoLiquidacion() As RegistroAlvirioPeriodoLiquidacion
			Get
				' Every subclass shares this member, so filters and records alike expose the same
				' PeriodoLiquidacion through this base.
				Return Me.periodoLiquidacionField
			End Get
			Set
				' Accepts Nothing. Subclasses keep no second copy of the period.
				Me.periodoLiquidacionField = value
			End Set
		End Property
	End Class
	
	'''<comentarios/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicacio"& _ 
        "nes/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
	Partial Public Class LRFiltroAgenciasViajesType
		Inherits RegistroAlvirio
		
		''' <summary>
		''' Travel-agency filter. It has the same counterparty, date-range and paging layout as the
		''' insurance filter, but no ClaveOperacion element.
		''' </summary>
		Private contraparteField As ContraparteConsultaType
		
		Private fechaPresentacionField As RangoFechaPresentacionType
		
		''' <summary>
		''' Modified-record filter, written only when RegistroModificadoSpecified is True.
		''' </summary>
		Private registroModificadoField As FacturaModificadaType
		
		Private registroModificadoFieldSpecified As Boolean
		
		Private clavePaginacionField As LRFiltroAgenciasViajesTypeClavePaginacion
		
		'''<comentarios/>
		Public Property Contraparte() As ContraparteConsultaType
			Get
				Return Me.contraparteField
			End Get
			Set
				Me.contraparteField = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property FechaPresentacion() As RangoFechaPresentacionType
			Get
				Return Me.fechaPresentacionField
			End Get
			Set
				Me.fechaPresentacionField = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property RegistroModificado() As FacturaModificadaType
			Get
				Return Me.registroModificadoField
			End Get
			Set
				' Setting this alone leaves RegistroModificadoSpecified unchanged, so both
				' assignments must be made together.
				Me.registroModificadoField = value
			End Set
		End Property
		
		'''<comentarios/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property RegistroModificadoSpecified() As Boolean
			Get
				Return Me.registroModificadoFieldSpecified
			End Get
			Set
				' The serializer sets this True when it reads a RegistroModificado element and
				' leaves it False otherwise.
				Me.registroModificadoFieldSpecified = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property ClavePaginacion() As LRFiltroAgenciasViajesTypeClavePaginacion
			Get
				Return Me.clavePaginacionField
			End Get
			Set
				' The key type here is specific to travel-agency filters.
				Me.clavePaginacionField = value
			End Set
		End Property
	End Class
	
	'''<comentarios/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicacio"& _ 
        "nes/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
	Partial Public Class LRFiltroCobrosMetalicoType
		Inherits RegistroAlvirio
		
		''' <summary>
		''' Cash-collection filter, laid out like the travel-agency filter, with CobroModificado as
		''' its optional modified flag.
		''' </summary>
		Private contraparteField As ContraparteConsultaType
		
		Private fechaPresentacionField As RangoFechaPresentacionType
		
		Private cobroModificadoField As FacturaModificadaType
		
		Private cobroModificadoFieldSpecified As Boolean
		
		Private clavePaginacionField As LRFiltroCobrosMetalicoTypeClavePaginacion
		
		'''<comentarios/>
		Public Property Contraparte() As ContraparteConsultaType
			Get
				Return Me.contraparteField
			End Get
			Set
				Me.contraparteField = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property FechaPresentacion() As RangoFechaPresentacionType
			Get
				Return Me.fechaPresentacionField
			End Get
			Set
				Me.fechaPresentacionField = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property CobroModificado() As FacturaModificadaType
			Get
				Return Me.cobroModificadoField
			End Get
			Set
				' CobroModificadoSpecified must also be True for this value to reach the XML.
				Me.cobroModificadoField = value
			End Set
		End Property
		
		'''<comentarios/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property CobroModificadoSpecified() As Boolean
			Get
				Return Me.cobroModificadoFieldSpecified
			End Get
			Set
				' Defaults to False on a new instance, so the modified-collection element is
				' absent until this is turned on.
				Me.cobroModificadoFieldSpecified = value
			End Set
		End Property
		
		'''<comentarios/>
		Public Property ClavePaginacion() As LRFiltroCobrosMetalicoTypeClavePaginacion
			Get
				Return Me.clavePaginacionField
			End Get
			Set
				' Whatever key is stored is sent with the next serialized filter; the class never
				' clears it between pages.
				Me.clavePaginacionField = value
			End Set
		End Property
	End Class
	
End Namespace
