' Defines property-bag classes that XmlSerializer maps to and from XML in three schema namespaces.
' The query types add one FiltroConsulta element to the ConsultaInformacion base. The per-line
' reply types each describe the outcome for one record. RespuestaComunBajaType is the envelope;
' its subclasses carry those lines. Data moves only through nesting: an envelope holds
' DatosPresentacion, Cabecera and EstadoEnvio plus a RespuestaLinea array, and each line holds its
' own identifiers, a PeriodoLiquidacion child where one exists, and EstadoRegistro with an error
' code and description. Every property is a direct field read or write, so nothing in these
' classes checks, converts or computes content.
Imports System.Xml.Serialization
Namespace alvirioArabaServiceFactRecibidas
''' <summary>
''' Query shape whose only addition to ConsultaInformacion is FiltroConsulta. XmlTypeAttribute
''' places the type in the ConsultaLR.xsd namespace, so its child elements are qualified there when
''' serialized. Serializable lets the private fields travel through binary serialization, and
''' DebuggerStepThrough makes the debugger step over these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRConsultaAgenciasViajesType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' Stays Nothing until set. XmlSerializer writes no element for a Nothing reference, so a query
    ''' built without a filter carries only the base members.
    ''' </summary>
    Private filtroConsultaField As LRFiltroAgenciasViajesType
    
    ''' <summary>
    ''' The XML element name comes from this property name. Renaming the property changes the wire
    ''' format unless an XmlElementAttribute pins the old name.
    ''' </summary>
    Public Property FiltroConsulta() As LRFiltroAgenciasViajesType
        Get
            Return Me.filtroConsultaField
        End Get
        Set
            Me.filtroConsultaField = value
        End Set
    End Property
End Class

''' <summary>
''' Same shape as the AgenciasViajes query, but typed with LRFiltroCobrosMetalicoType. All six query
''' classes share the element name FiltroConsulta, so the element name alone does not tell them
''' apart; the serializer picks the filter type from the class being read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRConsultaCobrosMetalicoType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' Typed per query, so a filter object built for one query class cannot be assigned to another
    ''' without conversion.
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

''' <summary>
''' The declared filter type, LRFiltroDetOperIntracomunitariasType, decides which child elements the
''' serializer accepts inside FiltroConsulta for this query.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRConsultaDetOperIntracomunitariasType
    Inherits ConsultaInformacion
    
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

''' <summary>
''' The filter type is LRFiltroBienInversionType, singular, while the class name reads
''' BienesInversion. The serializer only uses the declared type, so both names must stay exactly as
''' written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRConsultaBienesInversionType
    Inherits ConsultaInformacion
    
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

''' <summary>
''' Query over the Emitidas set. It uses the same base and namespace as its siblings, differing only
''' in LRFiltroEmitidasType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRConsultaEmitidasType
    Inherits ConsultaInformacion
    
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

''' <summary>
''' Query over the Recibidas set. It carries LRFiltroRecibidasType in FiltroConsulta and adds no
''' other member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRConsultaRecibidasType
    Inherits ConsultaInformacion
    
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

''' <summary>
''' One reply line, held in the RespuestaLinea array of RespuestaLRBajaOperacionesSegurosType. It
''' identifies its record by PeriodoLiquidacion, Contraparte and ClaveOperacion, then reports the
''' outcome. Among the line types in this namespace, only this one carries ClaveOperacion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaOperacionesSegurosBajaType
    
    ''' <summary>
    ''' Points to the anonymous nested class declared next. The XML element is named
    ''' PeriodoLiquidacion after this property, never after that class.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Uses PersonaFisicaJuridicaType, which is a different class from the
    ''' PersonaFisicaJuridicaESType used for Titular in the envelope header; values cannot be
    ''' assigned between them directly.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private claveOperacionField As ClaveOperacionType
    
    ''' <summary>
    ''' Per-line status. It is separate from EstadoEnvio on the envelope, so one reply can report an
    ''' overall status and a different status for each line.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' Held as String although the schema type is integer. A code is kept as the exact text
    ''' received, for example "4102" stays the string "4102", and no numeric conversion or overflow
    ''' can occur in these accessors.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    ''' <summary>
    ''' Per-line CSV, distinct from the CSV field on RespuestaComunBajaType. It is Nothing whenever
    ''' the element is absent from the reply.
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
    ''' DataType "integer" maps the element to xs:integer while the CLR value stays String. Callers
    ''' must parse it themselves; Integer.Parse on a value wider than Int32 throws
    ''' OverflowException, and Long or Decimal parsing avoids that for larger codes.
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
''' AnonymousType:=True maps this class to the unnamed type nested inside the PeriodoLiquidacion
''' element, so it is reached only through its parent's property and is never written with an
''' xsi:type name. The three other PeriodoLiquidacion classes in this namespace have the same two
''' members but are distinct types, so copying between them means copying Ejercicio and Periodo by
''' hand.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Text, not a number. Whatever the reply contains is kept verbatim; comparing or sorting years
    ''' needs an explicit parse.
    ''' </summary>
    Private ejercicioField As String
    
    ''' <summary>
    ''' Typed TipoPeriodoType, so the allowed period values are fixed by that type's members rather
    ''' than by free text.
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
''' Reply line for AgenciasViajes, held in RespuestaLRBajaAgenciasViajesType.RespuestaLinea. It has
''' the OperacionesSeguros line's members minus ClaveOperacion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaAgenciasViajesBajaType
    
    ''' <summary>
    ''' Its own anonymous nested type, structurally identical to the other PeriodoLiquidacion
    ''' classes here but not interchangeable with them.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaAgenciasViajesBajaTypePeriodoLiquidacion
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Outcome for this single line, independent of the envelope-level EstadoEnvio.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' String-backed integer code, Nothing when the reply carries no error element for this line.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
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
    ''' The same integer-as-text mapping as every other CodigoErrorRegistro here; any parsing rule
    ''' chosen must be applied consistently across all line types.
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
''' Anonymous nested type for the AgenciasViajes line's PeriodoLiquidacion, with the same two
''' members as the other period classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaAgenciasViajesBajaTypePeriodoLiquidacion
    
    Private ejercicioField As String
    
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
''' Member for member identical to the AgenciasViajes line, but a separate class so that
''' RespuestaLRBajaIMetalicoType has a strongly typed RespuestaLinea array. A change made to one of
''' these classes is not picked up by the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaMetalicoBajaType
    
    Private periodoLiquidacionField As RespuestaMetalicoBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Counterparty of the record, in the same PersonaFisicaJuridicaType used by the other
    ''' period-based lines.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private estadoRegistroField As EstadoRegistroType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    ''' <summary>
    ''' Nothing when absent. Code that reads CSV across line types must handle that case on every
    ''' line.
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
''' Anonymous nested type for the Metalico line's PeriodoLiquidacion. Keep its two members in step
''' with the sibling period classes if the schema changes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaMetalicoBajaTypePeriodoLiquidacion
    
    Private ejercicioField As String
    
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
''' Line type for VentaBienesConsigna. It identifies its record by IdRegistroDeclarado and
''' RefExterna instead of a period and counterparty.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaVentaBienesConsignaBajaType
    
    ''' <summary>
    ''' Structured identifier of the declared record. Matching a reply line to an outgoing record
    ''' compares this object's members, since no equality is defined in this class.
    ''' </summary>
    Private idRegistroDeclaradoField As IdRegistroDeclaradoType
    
    ''' <summary>
    ''' Free text with no format rule in this class; Nothing when the element is absent.
    ''' </summary>
    Private refExternaField As String
    
    Private estadoRegistroField As EstadoRegistroType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    Private cSVField As String
    
    Public Property IdRegistroDeclarado() As IdRegistroDeclaradoType
        Get
            Return Me.idRegistroDeclaradoField
        End Get
        Set
            Me.idRegistroDeclaradoField = value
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
''' Line type for the Comunitaria set, keyed by an IDFacturaComunitariaType invoice identifier plus
''' an optional RefExterna.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaComunitariaBajaType
    
    ''' <summary>
    ''' The same IDFacturaComunitariaType that RespuestaBienBajaType uses, so helpers written for
    ''' one can read the other's identifier.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType
    
    Private refExternaField As String
    
    Private estadoRegistroField As EstadoRegistroType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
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
''' The widest line type here. It combines a PeriodoLiquidacion, an IDFacturaComunitariaType invoice
''' identifier, an IdentificacionBien text and RefExterna before the usual outcome fields.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaBienBajaType
    
    ''' <summary>
    ''' Anonymous nested type, the fourth of the identical-but-separate period classes in this
    ''' namespace.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaBienBajaTypePeriodoLiquidacion
    
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Plain text identifier of the asset. No format rule applies here, and it is Nothing when
    ''' absent.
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
''' Nested period class for the Bien line, with the same two members as the other period classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaBienBajaTypePeriodoLiquidacion
    
    Private ejercicioField As String
    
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
''' Line type for the Recibida set, keyed by IDFacturaRecibidaNombreBCType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaRecibidaBajaType
    
    ''' <summary>
    ''' The invoice identifier type differs from the one in RespuestaExpedidaBajaType, so the two
    ''' line types cannot share identifier-handling code without a common conversion.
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
''' Line type for the Expedida set, keyed by IDFacturaExpedidaType. Otherwise it has the same
''' members as the Recibida line.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaExpedidaBajaType
    
    Private iDFacturaField As IDFacturaExpedidaType
    
    Private refExternaField As String
    
    Private estadoRegistroField As EstadoRegistroType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    Private cSVField As String
    
    Public Property IDFactura() As IDFacturaExpedidaType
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
''' Payment reply line. It has no RefExterna and no CSV, unlike every other line type in this
''' namespace, so generic code that reads those members across lines must special-case it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaRecibidaPagoType
    
    ''' <summary>
    ''' Shares IDFacturaRecibidaNombreBCType with RespuestaRecibidaBajaType, so a payment line and a
    ''' Recibida line can be matched by comparing these identifier objects.
    ''' </summary>
    Private iDFacturaField As IDFacturaRecibidaNombreBCType
    
    Private estadoRegistroField As EstadoRegistroType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    Public Property IDFactura() As IDFacturaRecibidaNombreBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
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
''' Base envelope for every Baja reply. The XmlInclude list registers nine subclasses with
''' XmlSerializer, so a serializer built for this base type can read or write any of them and marks
''' the concrete class with xsi:type. A new subclass must be added to this list; otherwise
''' serializing it through the base type throws InvalidOperationException saying the type was not
''' expected.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOperacionesSegurosType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaAgenciasViajesType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaIMetalicoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaVentaBienesConsignaType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOComunitariasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaBienesInversionType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFEmitidasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasPagosType))>  _
Public Class RespuestaComunBajaType
    
    ''' <summary>
    ''' Envelope-level CSV, independent of the per-line CSV values inside RespuestaLinea.
    ''' </summary>
    Private cSVField As String
    
    ''' <summary>
    ''' Comes from the SuministroInformacion.xsd namespace, like Cabecera.
    ''' </summary>
    Private datosPresentacionField As DatosPresentacionType
    
    ''' <summary>
    ''' Holds IDVersionAlvirio and Titular for the whole envelope.
    ''' </summary>
    Private cabeceraField As CabeceraAlvirioBaja
    
    ''' <summary>
    ''' Overall status of the submission. Lines carry their own EstadoRegistro, which can differ
    ''' from it.
    ''' </summary>
    Private estadoEnvioField As EstadoEnvioType
    
    Public Property CSV() As String
        Get
            Return Me.cSVField
        End Get
        Set
            Me.cSVField = value
        End Set
    End Property
    
    Public Property DatosPresentacion() As DatosPresentacionType
        Get
            Return Me.datosPresentacionField
        End Get
        Set
            Me.datosPresentacionField = value
        End Set
    End Property
    
    Public Property Cabecera() As CabeceraAlvirioBaja
        Get
            Return Me.cabeceraField
        End Get
        Set
            Me.cabeceraField = value
        End Set
    End Property
    
    Public Property EstadoEnvio() As EstadoEnvioType
        Get
            Return Me.estadoEnvioField
        End Get
        Set
            Me.estadoEnvioField = value
        End Set
    End Property
End Class

''' <summary>
''' Presenter data placed in the envelope. TimestampPresentacion is a String, so no date parsing or
''' time-zone conversion happens on read; callers must choose a parse format.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
Public Class DatosPresentacionType
    
    ''' <summary>
    ''' NIF of the presenter as plain text. No format or length check happens here.
    ''' </summary>
    Private nIFPresentadorField As String
    
    ''' <summary>
    ''' Kept as received. Comparing two timestamps as strings only orders them correctly if both use
    ''' the same fixed-width format.
    ''' </summary>
    Private timestampPresentacionField As String
    
    Public Property NIFPresentador() As String
        Get
            Return Me.nIFPresentadorField
        End Get
        Set
            Me.nIFPresentadorField = value
        End Set
    End Property
    
    Public Property TimestampPresentacion() As String
        Get
            Return Me.timestampPresentacionField
        End Get
        Set
            Me.timestampPresentacionField = value
        End Set
    End Property
End Class

''' <summary>
''' Header type of the Baja reply envelope, with two members in this order: IDVersionAlvirio, then
''' Titular.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
Public Class CabeceraAlvirioBaja
    
    ''' <summary>
    ''' CabeceraAlvirioBaja sits in the SuministroInformacion.xsd namespace, while
    ''' RespuestaComunBajaType sits in RespuestaSuministro.xsd. The Cabecera element takes the
    ''' reply's namespace, and its children take this type's namespace.
    ''' </summary>
    Private iDVersionAlvirioField As VersionAlvirioType
    
    ''' <summary>
    ''' Uses the ES variant of the person type, which carries NombreRazon, NIFRepresentante and NIF.
    ''' </summary>
    Private titularField As PersonaFisicaJuridicaESType
    
    ''' <summary>
    ''' Typed VersionAlvirioType, so only that type's values can be stored here.
    ''' </summary>
    Public Property IDVersionAlvirio() As VersionAlvirioType
        Get
            Return Me.iDVersionAlvirioField
        End Get
        Set
            Me.iDVersionAlvirioField = value
        End Set
    End Property
    
    Public Property Titular() As PersonaFisicaJuridicaESType
        Get
            Return Me.titularField
        End Get
        Set
            Me.titularField = value
        End Set
    End Property
End Class

''' <summary>
''' Person or entity used as Titular in the header. All three members are plain strings with no
''' format check, and a Nothing value drops that element from the output.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
Public Class PersonaFisicaJuridicaESType
    
    ''' <summary>
    ''' Name or business-name text, stored verbatim.
    ''' </summary>
    Private nombreRazonField As String
    
    ''' <summary>
    ''' Nothing when no representative element is present. Code that reads it must allow for that.
    ''' </summary>
    Private nIFRepresentanteField As String
    
    Private nIFField As String
    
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
''' Concrete envelope for OperacionesSeguros replies. XmlSerializer writes the inherited members
''' first, then the RespuestaLinea elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaLRBajaOperacionesSegurosType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' Nothing until set or read. Iterate only after checking for Nothing.
    ''' </summary>
    Private respuestaLineaField() As RespuestaOperacionesSegurosBajaType
    
    ''' <summary>
    ''' XmlElement on an array flattens it: each item becomes its own RespuestaLinea element
    ''' directly under the envelope, with no wrapper. A reply with three RespuestaLinea elements
    ''' reads back as an array of length 3 in document order. The setter keeps the array reference
    ''' it is given, so later edits through that reference show up here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaOperacionesSegurosBajaType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

''' <summary>
''' Envelope for AgenciasViajes replies. It is the same pattern as the OperacionesSeguros envelope,
''' with RespuestaLinea typed to that set's line class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaLRBajaAgenciasViajesType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' Array of AgenciasViajes lines. Its length equals the number of RespuestaLinea elements read.
    ''' </summary>
    Private respuestaLineaField() As RespuestaAgenciasViajesBajaType
    
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaAgenciasViajesBajaType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

''' <summary>
''' Envelope whose lines are RespuestaMetalicoBajaType. The class name uses IMetalico while the line
''' type uses Metalico; both must stay as written, because the XmlInclude list on the base refers to
''' this name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaLRBajaIMetalicoType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' Nothing when unset. Each item corresponds to one RespuestaLinea element in order.
    ''' </summary>
    Private respuestaLineaField() As RespuestaMetalicoBajaType
    
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaMetalicoBajaType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

''' <summary>
''' Envelope for VentaBienesConsigna replies. Its lines are identified by IdRegistroDeclarado rather
''' than by period.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaLRBajaVentaBienesConsignaType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' Holds VentaBienesConsigna lines in document order.
    ''' </summary>
    Private respuestaLineaField() As RespuestaVentaBienesConsignaBajaType
    
    ''' <summary>
    ''' The element name is fixed as RespuestaLinea here and in every sibling envelope, so the
    ''' concrete envelope class alone decides which line type the serializer builds for these
    ''' elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaVentaBienesConsignaBajaType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

End Namespace
