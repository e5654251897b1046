Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServiceBienesInversion
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaCobrosType
        Inherits RespuestaConsultaFacturaCobrosType
        
        ''' <summary>
        ''' Each record is written as its own repeated RegistroRespuestaConsultaCobros element
        ''' directly inside this type, with no wrapping element. Callers should treat Nothing and an
        ''' empty array alike as "no records".
        ''' </summary>
        Private registroRespuestaConsultaCobrosField() As RegistroRespuestaConsultaCobrosType
        
        ''' <summary>
        ''' The paging key is a Double paired with a Specified flag. When the element is absent from
        ''' a reply, this stays 0 and ClavePaginacionSpecified stays False, so a 0 here means
        ''' nothing unless the flag is True.
        ''' </summary>
        Private clavePaginacionField As Double
        
        ''' <summary>
        ''' The flag starts False, so a newly created reply object that is written back out carries
        ''' no ClavePaginacion element. On reading, the XmlSerializer sets it to True once the
        ''' element is present, including when its value is 0. That is how a real key of 0 is told
        ''' apart from an absent one.
        ''' </summary>
        Private clavePaginacionFieldSpecified As Boolean
        
        ''' <summary>
        ''' The element name is fixed by this attribute string, so renaming the property leaves the
        ''' XML unchanged, while editing the string changes it. The match is case-sensitive. An
        ''' element spelled differently in a reply is treated as unknown and skipped by the
        ''' serializer, and this array stays Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaCobros")>  _
        Public Property RegistroRespuestaConsultaCobros() As RegistroRespuestaConsultaCobrosType()
            Get
                ' The getter returns the stored array itself rather than a copy. Code that changes
                ' an element of the returned array changes what this object will serialize next.
                Return Me.registroRespuestaConsultaCobrosField
            End Get
            Set
                ' The setter keeps the caller's array reference. If the caller edits that array
                ' afterwards, the edits show here as well, because both refer to the same array.
                Me.registroRespuestaConsultaCobrosField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Check ClavePaginacionSpecified before using this as a paging key. When writing, setting
        ''' only this value leaves the element out, because the serializer also needs the flag set
        ''' to True.
        ''' </summary>
        Public Property ClavePaginacion() As Double
            Get
                ' Worked case: a reply holding 5 in ClavePaginacion reads back as 5.0 with
                ' ClavePaginacionSpecified True. The serializer parses the text through
                ' XmlConvert, so the thread culture plays no part. A Double holds whole numbers
                ' exactly up to 2^53, so integer keys within that range come back unchanged.
                Return Me.clavePaginacionField
            End Get
            Set
                ' With 5 assigned here and the flag set True, the serializer writes the text 5.
                ' The text is formatted by XmlConvert rather than by the current culture, so no
                ' decimal comma or grouping separator can appear.
                Me.clavePaginacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer pairs it with
        ''' ClavePaginacion only by the name suffix "Specified", so renaming either property
        ''' silently breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClavePaginacionSpecified() As Boolean
            Get
                Return Me.clavePaginacionFieldSpecified
            End Get
            Set
                ' Presence depends on this flag alone: True with the value still 0 writes a
                ' ClavePaginacion element containing 0.
                Me.clavePaginacionFieldSpecified = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRDetOperIntracomunitariasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasEmitidasType))>  _
    Partial Public Class RespuestaConsultaLRFacturasType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' This is the common header of every book query reply. The serializer writes base class
        ''' members before derived ones, so these elements always precede the record list of the
        ''' subclass. The XmlInclude list above is what lets a member typed as this class carry a
        ''' subclass as xsi:type. A subclass missing from that list makes the serializer throw when
        ''' it meets one.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaConsultaLRFacturasTypePeriodoLiquidacion
        
        ''' <summary>
        ''' IndicadorPaginacion has no XmlElement attribute, so its element name is the property
        ''' name itself. Renaming the property would rename the element in the XML and stop replies
        ''' from filling it.
        ''' </summary>
        Private indicadorPaginacionField As IndicadorPaginacionType
        
        ''' <summary>
        ''' ResultadoConsulta follows the same naming rule. It is the last of the three header
        ''' elements, written after IndicadorPaginacion and before any subclass records.
        ''' </summary>
        Private resultadoConsultaField As ResultadoConsultaType
        
        ''' <summary>
        ''' Declaration order is element order: PeriodoLiquidacion, IndicadorPaginacion,
        ''' ResultadoConsulta. Reordering these properties changes the XML sequence the service
        ''' receives or expects.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaConsultaLRFacturasTypePeriodoLiquidacion
            Get
                ' The period here is an anonymous nested type in the RespuestaConsultaLR
                ' namespace. It is a separate class from the RegistroAlvirioPeriodoLiquidacion
                ' used by the query filters, so a period read from a reply cannot be assigned to a
                ' filter. A new RegistroAlvirioPeriodoLiquidacion has to be built from its
                ' Ejercicio and Periodo values.
                Return Me.periodoLiquidacionField
            End Get
            Set
                ' When writing, Nothing leaves the PeriodoLiquidacion element out. When reading, a
                ' reply without it leaves this Nothing, so code that reaches into Ejercicio or
                ' Periodo should test for Nothing first.
                Me.periodoLiquidacionField = value
            End Set
        End Property
        
        Public Property IndicadorPaginacion() As IndicadorPaginacionType
            Get
                ' The value is returned exactly as the serializer stored it. These classes attach
                ' no behaviour to it, so any decision that depends on it is made by the caller.
                Return Me.indicadorPaginacionField
            End Get
            Set
                Me.indicadorPaginacionField = value
            End Set
        End Property
        
        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                ' Nothing in this class ties ResultadoConsulta to the record array of the
                ' subclass. The two are read independently, and one does not guarantee the state
                ' of the other.
                Return Me.resultadoConsultaField
            End Get
            Set
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFacturasTypePeriodoLiquidacion
        
        ''' <summary>
        ''' The year is held as a String, so it is written exactly as set, with no numeric check or
        ''' padding here.
        ''' </summary>
        Private ejercicioField As String
        
        ''' <summary>
        ''' Periodo is written after Ejercicio, since element order follows declaration order, and
        ''' its element takes this anonymous type's RespuestaConsultaLR namespace.
        ''' </summary>
        Private periodoField As TipoPeriodoType
        
        ''' <summary>
        ''' As a String, the year needs converting by the caller, for example with Integer.Parse,
        ''' before it can be compared or used in arithmetic. A reply that omits it leaves this
        ''' Nothing.
        ''' </summary>
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Periodo uses the same TipoPeriodoType as RegistroAlvirioPeriodoLiquidacion.Periodo. This
        ''' one member can therefore be copied directly into a filter's period, unlike the
        ''' containing object.
        ''' </summary>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLROperacionesSegurosType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' Each book has its own subclass with a distinct element name for its records. A reply can
        ''' therefore only be read into the subclass that matches the book that was queried.
        ''' </summary>
        Private registroRespuestaConsultaLROperacionesSegurosField() As RegistroRespuestaConsultaOperacionesSegurosType
        
        ''' <summary>
        ''' The element name carries LR while the record type name
        ''' RegistroRespuestaConsultaOperacionesSegurosType does not. Only the attribute string
        ''' decides which element name is read and written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLROperacionesSeguros")>  _
        Public Property RegistroRespuestaConsultaLROperacionesSeguros() As RegistroRespuestaConsultaOperacionesSegurosType()
            Get
                ' The serializer fills this array in the order the record elements appear in the
                ' reply, so index 0 holds the first such element.
                Return Me.registroRespuestaConsultaLROperacionesSegurosField
            End Get
            Set
                ' Assigning here replaces the whole array and there is no append. Adding one
                ' record means building a new array holding the old elements plus the new one.
                Me.registroRespuestaConsultaLROperacionesSegurosField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRAgenciasViajesType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' Until a reply is read into this object or a caller assigns it, the travel agency record
        ''' array is Nothing, since no initializer creates an empty array.
        ''' </summary>
        Private registroRespuestaConsultaLRAgenciasViajesField() As RegistroRespuestaConsultaAgenciasViajesType
        
        ''' <summary>
        ''' No Namespace argument is given, so each record element is written and expected in the
        ''' RespuestaConsultaLR namespace taken from this class's XmlType attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRAgenciasViajes")>  _
        Public Property RegistroRespuestaConsultaLRAgenciasViajes() As RegistroRespuestaConsultaAgenciasViajesType()
            Get
                Return Me.registroRespuestaConsultaLRAgenciasViajesField
            End Get
            Set
                Me.registroRespuestaConsultaLRAgenciasViajesField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRCobrosMetalicoType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' These records use RegistroRespuestaConsultaCobrosMetalicoType, a different record class
        ''' from the RegistroRespuestaConsultaCobrosType held by RespuestaConsultaCobrosType. Code
        ''' handling one cannot take the other without conversion.
        ''' </summary>
        Private registroRespuestaConsultaLRCobrosMetalicoField() As RegistroRespuestaConsultaCobrosMetalicoType
        
        ''' <summary>
        ''' The LR in this element name is required, even though the record element of
        ''' RespuestaConsultaCobrosType, RegistroRespuestaConsultaCobros, has none. Copying one name
        ''' pattern onto the other would stop records from being read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRCobrosMetalico")>  _
        Public Property RegistroRespuestaConsultaLRCobrosMetalico() As RegistroRespuestaConsultaCobrosMetalicoType()
            Get
                ' Test the result for Nothing before reading Length. A reply with the header but
                ' no cash receipt elements gives no array to count.
                Return Me.registroRespuestaConsultaLRCobrosMetalicoField
            End Get
            Set
                Me.registroRespuestaConsultaLRCobrosMetalicoField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRDetOperIntracomunitariasType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' The abbreviated DetOper appears in both the record type name and the element name, and
        ''' the element string must keep it exactly as written.
        ''' </summary>
        Private registroRespuestaConsultaLRDetOperIntracomunitariasField() As RegistroRespuestaConsultaDetOperIntracomunitariasType
        
        ''' <summary>
        ''' Like the other book replies, this property is written after the three inherited header
        ''' elements, so its records follow ResultadoConsulta in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRDetOperIntracomunitarias")>  _
        Public Property RegistroRespuestaConsultaLRDetOperIntracomunitarias() As RegistroRespuestaConsultaDetOperIntracomunitariasType()
            Get
                Return Me.registroRespuestaConsultaLRDetOperIntracomunitariasField
            End Get
            Set
                Me.registroRespuestaConsultaLRDetOperIntracomunitariasField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRBienesInversionType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' The record type RegistroRespuestaConsultaBienesType drops the word Inversion that the
        ''' element name and the property keep, so a search by one name will not find the other.
        ''' </summary>
        Private registroRespuestaConsultaLRBienesInversionField() As RegistroRespuestaConsultaBienesType
        
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRBienesInversion")>  _
        Public Property RegistroRespuestaConsultaLRBienesInversion() As RegistroRespuestaConsultaBienesType()
            Get
                ' Worked case: a reply with two RegistroRespuestaConsultaLRBienesInversion
                ' elements gives an array of Length 2 here, in document order.
                Return Me.registroRespuestaConsultaLRBienesInversionField
            End Get
            Set
                Me.registroRespuestaConsultaLRBienesInversionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFacturasRecibidasType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' Received invoice records use RegistroRespuestaConsultaRecibidasType and are matched
        ''' through the LRFacturasRecibidas element name below.
        ''' </summary>
        Private registroRespuestaConsultaLRFacturasRecibidasField() As RegistroRespuestaConsultaRecibidasType
        
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFacturasRecibidas")>  _
        Public Property RegistroRespuestaConsultaLRFacturasRecibidas() As RegistroRespuestaConsultaRecibidasType()
            Get
                Return Me.registroRespuestaConsultaLRFacturasRecibidasField
            End Get
            Set
                ' Assigning Nothing writes no record elements at all, leaving just the inherited
                ' header in the serialized reply.
                Me.registroRespuestaConsultaLRFacturasRecibidasField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaLRFacturasEmitidasType
        Inherits RespuestaConsultaLRFacturasType
        
        ''' <summary>
        ''' Issued invoice records use RegistroRespuestaConsultaEmitidasType and are reached through
        ''' the LRFacturasEmitidas element name.
        ''' </summary>
        Private registroRespuestaConsultaLRFacturasEmitidasField() As RegistroRespuestaConsultaEmitidasType
        
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFacturasEmitidas")>  _
        Public Property RegistroRespuestaConsultaLRFacturasEmitidas() As RegistroRespuestaConsultaEmitidasType()
            Get
                ' Reading these records through a variable typed as
                ' RespuestaConsultaLRFacturasType needs a cast to this subclass first, because the
                ' base class does not declare this property.
                Return Me.registroRespuestaConsultaLRFacturasEmitidasField
            End Get
            Set
                Me.registroRespuestaConsultaLRFacturasEmitidasField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaInmueblesAdicionalesType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' When this is Nothing, the filter element is left out of the request entirely.
        ''' </summary>
        Private filtroConsultaInmueblesAdicionalesField As LRFiltroInmueblesAdicionalesType
        
        ''' <summary>
        ''' Without an XmlElement attribute, the element is named
        ''' FiltroConsultaInmueblesAdicionales, in the ConsultaLR namespace of this class. Any
        ''' members inherited from ConsultaInformacion are written before it, since the serializer
        ''' emits base members first.
        ''' </summary>
        Public Property FiltroConsultaInmueblesAdicionales() As LRFiltroInmueblesAdicionalesType
            Get
                Return Me.filtroConsultaInmueblesAdicionalesField
            End Get
            Set
                Me.filtroConsultaInmueblesAdicionalesField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaPagosType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' The payment filter is a single object, not an array, so one ConsultaPagosType request
        ''' carries one filter at most.
        ''' </summary>
        Private filtroConsultaPagosField As LRFiltroPagosType
        
        ''' <summary>
        ''' Renaming this property renames the FiltroConsultaPagos element, because the property
        ''' name is used as the element name.
        ''' </summary>
        Public Property FiltroConsultaPagos() As LRFiltroPagosType
            Get
                Return Me.filtroConsultaPagosField
            End Get
            Set
                Me.filtroConsultaPagosField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaCobrosType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' This request class lives in the ConsultaLR namespace while the
        ''' RespuestaConsultaCobrosType reply lives in RespuestaConsultaLR. Their elements are
        ''' therefore qualified differently.
        ''' </summary>
        Private filtroConsultaCobrosField As LRFiltroCobrosType
        
        ''' <summary>
        ''' Assigning Nothing sends the request with no FiltroConsultaCobros element at all.
        ''' </summary>
        Public Property FiltroConsultaCobros() As LRFiltroCobrosType
            Get
                Return Me.filtroConsultaCobrosField
            End Get
            Set
                Me.filtroConsultaCobrosField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRConsultaLROperacionesSegurosType
        Inherits ConsultaInformacion
        
        ''' <summary>
        ''' Nothing leaves FiltroConsulta out of the request. When the assigned object is exactly
        ''' the declared type, no xsi:type attribute is written for it.
        ''' </summary>
        Private filtroConsultaField As LRFiltroOperacionesSegurosType
        
        ''' <summary>
        ''' The other three request classes put the book in their filter property names, but this
        ''' one is plain FiltroConsulta, and that bare name is the element written.
        ''' </summary>
        Public Property FiltroConsulta() As LRFiltroOperacionesSegurosType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroOperacionesSegurosType
        Inherits RegistroAlvirio
        
        ''' <summary>
        ''' These members are written in the ConsultaLR.xsd namespace. PeriodoLiquidacion, inherited
        ''' from RegistroAlvirio, comes first and keeps the SuministroInformacion.xsd namespace of its
        ''' declaring class.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType
        
        ''' <summary>
        ''' ClaveOperacion is sent only when ClaveOperacionSpecified is True. Assigning a value
        ''' alone leaves it out of the request.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType
        
        ''' <summary>
        ''' Defaults to False, so a new filter omits ClaveOperacion. When a filter is deserialized,
        ''' the serializer sets this True if the element was present.
        ''' </summary>
        Private claveOperacionFieldSpecified As Boolean
        
        ''' <summary>
        ''' When this is Nothing, no presentation date range is sent.
        ''' </summary>
        Private fechaPresentacionField As RangoFechaPresentacionType
        
        ''' <summary>
        ''' OperacionModificada follows the same rule: it is written only when
        ''' OperacionModificadaSpecified is True.
        ''' </summary>
        Private operacionModificadaField As FacturaModificadaType
        
        ''' <summary>
        ''' Same pairing for OperacionModificada: False by default, set True on reading when the
        ''' element exists, and matched to its value property only by the Specified suffix.
        ''' </summary>
        Private operacionModificadaFieldSpecified As Boolean
        
        ''' <summary>
        ''' The paging key is an object of its own type, so unlike the Double key in replies it
        ''' needs no Specified flag. Nothing simply omits it.
        ''' </summary>
        Private clavePaginacionField As LRFiltroOperacionesSegurosTypeClavePaginacion
        
        ''' <summary>
        ''' Worked order for a filter with every member filled: PeriodoLiquidacion, Contraparte,
        ''' ClaveOperacion, FechaPresentacion, OperacionModificada, ClavePaginacion. Leaving
        ''' Contraparte Nothing drops it from that sequence without changing the order of the rest.
        ''' </summary>
        Public Property Contraparte() As ContraparteConsultaType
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
                ' When a filter object is reused for a second request, ClaveOperacionSpecified
                ' must be set back to False to drop the key. Changing this value does not remove
                ' the element.
                Me.claveOperacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps ClaveOperacionSpecified out of the XML, while the serializer still
        ''' consults it by name when deciding whether to write ClaveOperacion.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClaveOperacionSpecified() As Boolean
            Get
                Return Me.claveOperacionFieldSpecified
            End Get
            Set
                Me.claveOperacionFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The FechaPresentacion element itself uses the ConsultaLR namespace. Its Desde and Hasta
        ''' children are written in the SuministroInformacion namespace of
        ''' RangoFechaPresentacionType.
        ''' </summary>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property
        
        Public Property OperacionModificada() As FacturaModificadaType
            Get
                Return Me.operacionModificadaField
            End Get
            Set
                ' To clear OperacionModificada from a reused filter, set
                ' OperacionModificadaSpecified back to False. Changing the value alone leaves the
                ' element in place.
                Me.operacionModificadaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OperacionModificadaSpecified() As Boolean
            Get
                Return Me.operacionModificadaFieldSpecified
            End Get
            Set
                Me.operacionModificadaFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' ClavePaginacion is the last element of this filter. Its anonymous nested type belongs to
        ''' this filter alone and cannot be assigned to the travel agency or cash receipt paging
        ''' keys, which have classes of their own.
        ''' </summary>
        Public Property ClavePaginacion() As LRFiltroOperacionesSegurosTypeClavePaginacion
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class ContraparteConsultaType
        
        ''' <summary>
        ''' NombreRazon is a plain String with no length or format check here, and Nothing leaves it
        ''' out.
        ''' </summary>
        Private nombreRazonField As String
        
        ''' <summary>
        ''' Item is an XML choice decided by its runtime type. A String is written as NIF and an
        ''' IDOtroType as IDOtro. Any other type makes serialization throw
        ''' InvalidOperationException. On reading, Item holds whichever of the two elements was
        ''' present.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' NombreRazon is written before the NIF or IDOtro element because it is declared first.
        ''' </summary>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The two attributes map each allowed runtime type to one element name, so String and
        ''' IDOtroType must stay distinct here. Setting Item to Nothing writes neither NIF nor
        ''' IDOtro.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
        Public Property Item() As Object
            Get
                ' Worked case: data read with a NIF element yields a String in Item, and data with
                ' IDOtro yields an IDOtroType. Callers tell them apart with TypeOf Item Is String
                ' before casting.
                Return Me.itemField
            End Get
            Set
                ' The setter accepts any Object because the property is typed Object. A wrong type
                ' such as an Integer is not caught on assignment but only when the object is
                ' serialized.
                Me.itemField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class RangoFechaPresentacionType
        
        ''' <summary>
        ''' Desde and Hasta are Strings and are written verbatim. Nothing here checks their format
        ''' or that Desde is not after Hasta.
        ''' </summary>
        Private desdeField As String
        
        ''' <summary>
        ''' Hasta is written after Desde. Either can be Nothing, which leaves that bound's element
        ''' out while the other is still written.
        ''' </summary>
        Private hastaField As String
        
        Public Property Desde() As String
            Get
                Return Me.desdeField
            End Get
            Set
                Me.desdeField = value
            End Set
        End Property
        
        Public Property Hasta() As String
            Get
                Return Me.hastaField
            End Get
            Set
                Me.hastaField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroOperacionesSegurosTypeClavePaginacion
        
        ''' <summary>
        ''' This paging key carries both the counterpart and the operation key. The paging keys of
        ''' the travel agency and cash receipt filters carry the counterpart only.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Unlike the filter's own ClaveOperacion, this one has no Specified companion. Whenever
        ''' this key object is set, this member is written without a flag gating it.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType
        
        ''' <summary>
        ''' Contraparte here is a PersonaFisicaJuridicaType. A counterpart cannot be copied between
        ''' the filter's ContraparteConsultaType and this paging key by plain assignment.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ClaveOperacion is written after Contraparte inside the ClavePaginacion element, both in
        ''' the ConsultaLR namespace of this anonymous type.
        ''' </summary>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set
                Me.claveOperacionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroOperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroDetOperIntracomunitariasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroBienInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroEmitidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaOperacionIntracomunitariaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LROperacionIntracomunitariaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaRegistroLROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFacturasRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaExpedidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRfacturasEmitidasType))>  _
    Partial Public Class RegistroAlvirio
        
        ''' <summary>
        ''' RegistroAlvirio is the base for both query filters and submission records. The XmlInclude
        ''' list lets a member typed RegistroAlvirio carry any of them as xsi:type. A new subclass must
        ''' be added to that list, or the serializer throws when it meets one.
        ''' </summary>
        Private periodoLiquidacionField As RegistroAlvirioPeriodoLiquidacion
        
        ''' <summary>
        ''' The filter classes below inherit this property, so the period is set the same way on
        ''' each of them. Nothing omits the element.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RegistroAlvirioPeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set
                Me.periodoLiquidacionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class RegistroAlvirioPeriodoLiquidacion
        
        ''' <summary>
        ''' The year is held as a String and written as set.
        ''' </summary>
        Private ejercicioField As String
        
        ''' <summary>
        ''' Periodo is written after Ejercicio, in the SuministroInformacion namespace of this
        ''' anonymous type.
        ''' </summary>
        Private periodoField As TipoPeriodoType
        
        ''' <summary>
        ''' Nothing omits the Ejercicio element; no default year is supplied here.
        ''' </summary>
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroAgenciasViajesType
        Inherits RegistroAlvirio
        
        ''' <summary>
        ''' Travel agency filters are by counterpart, with no operation key.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType
        
        ''' <summary>
        ''' The travel agency filter has no ClaveOperacion member, so the presentation range comes
        ''' directly after the counterpart. Nothing omits it.
        ''' </summary>
        Private fechaPresentacionField As RangoFechaPresentacionType
        
        ''' <summary>
        ''' RegistroModificado is written only when RegistroModificadoSpecified is True.
        ''' </summary>
        Private registroModificadoField As FacturaModificadaType
        
        ''' <summary>
        ''' False by default, and set True by the serializer on reading when RegistroModificado was
        ''' present. Setting it back to False is what removes the element from a reused filter.
        ''' </summary>
        Private registroModificadoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nothing leaves the paging key out of the request.
        ''' </summary>
        Private clavePaginacionField As LRFiltroAgenciasViajesTypeClavePaginacion
        
        ''' <summary>
        ''' The ContraparteConsultaType here carries its NIF String or IDOtroType through Item. The
        ''' paging key below takes a PersonaFisicaJuridicaType instead.
        ''' </summary>
        Public Property Contraparte() As ContraparteConsultaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property
        
        Public Property RegistroModificado() As FacturaModificadaType
            Get
                Return Me.registroModificadoField
            End Get
            Set
                Me.registroModificadoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML, while the serializer still reads it by name to
        ''' decide whether RegistroModificado is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RegistroModificadoSpecified() As Boolean
            Get
                Return Me.registroModificadoFieldSpecified
            End Get
            Set
                Me.registroModificadoFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element order for this filter is PeriodoLiquidacion, Contraparte, FechaPresentacion,
        ''' RegistroModificado, ClavePaginacion, so the paging key closes the filter.
        ''' </summary>
        Public Property ClavePaginacion() As LRFiltroAgenciasViajesTypeClavePaginacion
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroAgenciasViajesTypeClavePaginacion
        
        ''' <summary>
        ''' This paging key holds only the counterpart. Its type differs from the
        ''' ContraparteConsultaType used in the filter itself.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' If the paging key object is set but this is Nothing, the ClavePaginacion element is
        ''' still written, with no children.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroCobrosMetalicoType
        Inherits RegistroAlvirio
        
        ''' <summary>
        ''' Cash receipt filters mirror the travel agency filter, with CobroModificado in place of
        ''' RegistroModificado.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType
        
        ''' <summary>
        ''' FechaPresentacion sits between Contraparte and CobroModificado, the same position it has
        ''' in the travel agency filter.
        ''' </summary>
        Private fechaPresentacionField As RangoFechaPresentacionType
        
        ''' <summary>
        ''' CobroModificado is written only when CobroModificadoSpecified is True.
        ''' </summary>
        Private cobroModificadoField As FacturaModificadaType
        
        ''' <summary>
        ''' False by default, and set True on reading when CobroModificado is present. Set it back
        ''' to False to drop CobroModificado from a reused filter.
        ''' </summary>
        Private cobroModificadoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nothing leaves the cash receipt paging key out of the request. When set, it is written
        ''' last, after CobroModificado.
        ''' </summary>
        Private clavePaginacionField As LRFiltroCobrosMetalicoTypeClavePaginacion
        
        Public Property Contraparte() As ContraparteConsultaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property
        
        Public Property CobroModificado() As FacturaModificadaType
            Get
                Return Me.cobroModificadoField
            End Get
            Set
                Me.cobroModificadoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the request, while the serializer pairs it with
        ''' CobroModificado by name.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CobroModificadoSpecified() As Boolean
            Get
                Return Me.cobroModificadoFieldSpecified
            End Get
            Set
                Me.cobroModificadoFieldSpecified = value
            End Set
        End Property
        
        Public Property ClavePaginacion() As LRFiltroCobrosMetalicoTypeClavePaginacion
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroCobrosMetalicoTypeClavePaginacion
        
        ''' <summary>
        ''' This paging key holds only the counterpart, as a PersonaFisicaJuridicaType rather than
        ''' the filter's ContraparteConsultaType.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Same pattern as the travel agency key: with the key object set and this Nothing, an
        ''' empty ClavePaginacion element is written.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroDetOperIntracomunitariasType
        Inherits RegistroAlvirio
        
        ''' <summary>
        ''' This filter selects by invoice identity rather than by counterpart. Nothing omits the
        ''' element.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta1Type
        
        ''' <summary>
        ''' The presentation range follows IDFactura here, since this filter has no counterpart
        ''' member. Nothing omits it.
        ''' </summary>
        Private fechaPresentacionField As RangoFechaPresentacionType
        
        ''' <summary>
        ''' FacturaModificada is written only when FacturaModificadaSpecified is True.
        ''' </summary>
        Private facturaModificadaField As FacturaModificadaType
        
        ''' <summary>
        ''' False by default, and the serializer sets it True on reading when FacturaModificada is
        ''' present. Setting it back to False removes FacturaModificada from a reused filter.
        ''' </summary>
        Private facturaModificadaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Here the paging key is an IDFacturaComunitariaType rather than a nested ClavePaginacion
        ''' class. The element name still comes from the property, ClavePaginacion.
        ''' </summary>
        Private clavePaginacionField As IDFacturaComunitariaType
        
        ''' <summary>
        ''' Element order for this filter is PeriodoLiquidacion, IDFactura, FechaPresentacion,
        ''' FacturaModificada, ClavePaginacion. The IDFactura element takes the ConsultaLR
        ''' namespace, while its children use SuministroInformacion from IDFacturaConsulta1Type.
        ''' </summary>
        Public Property IDFactura() As IDFacturaConsulta1Type
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property
        
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property
        
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                Return Me.facturaModificadaField
            End Get
            Set
                Me.facturaModificadaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property
        
        Public Property ClavePaginacion() As IDFacturaComunitariaType
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaConsulta1Type
        
        ''' <summary>
        ''' These are written in declaration order: IDEmisorFactura, NumSerieFacturaEmisor,
        ''' FechaExpedicionFacturaEmisor.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaConsulta1TypeIDEmisorFactura
        
        ''' <summary>
        ''' NumSerieFacturaEmisor is a String written verbatim between IDEmisorFactura and
        ''' FechaExpedicionFacturaEmisor, and Nothing omits it.
        ''' </summary>
        Private numSerieFacturaEmisorField As String
        
        ''' <summary>
        ''' The issue date is a String and is sent verbatim, with no date parsing or format check
        ''' here.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String
        
        ''' <summary>
        ''' Nothing leaves the issuer element out, and the other two members are still written if
        ''' set.
        ''' </summary>
        Public Property IDEmisorFactura() As IDFacturaConsulta1TypeIDEmisorFactura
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
        
        ''' <summary>
        ''' The issue date is the last of the three elements, and Nothing omits it.
        ''' </summary>
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class
    
End Namespace
