Option Strict On
Option Explicit On


Namespace alvirioArabaServiceBienesInversion
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Partial Public Class LRConsultaAgenciasViajesType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' Travel-agency query, written after the inherited ConsultaInformacion members. Every query
    ''' here names its member FiltroConsulta, so only the enclosing type and the filter type differ
    ''' between queries.
    ''' </summary>
    Private filtroConsultaField As LRFiltroAgenciasViajesType
    
    ''' <summary>
    ''' No XmlElement attribute overrides the name, so XmlSerializer writes this property as an
    ''' element called FiltroConsulta, and renaming the property renames that element in every
    ''' travel-agency query.
    ''' </summary>
    Public Property FiltroConsulta() As LRFiltroAgenciasViajesType
        Get
            ' Returns whatever was last assigned; a query whose filter was never set returns
            ' Nothing, and XmlSerializer then writes no FiltroConsulta element for it.
            Return Me.filtroConsultaField
        End Get
        Set
            ' Assigning Nothing clears the filter, which drops the element from the serialized
            ' query rather than writing an empty one.
            Me.filtroConsultaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Partial Public Class LRConsultaCobrosMetalicoType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' Nothing here requires FiltroConsulta to be set before the query is serialized.
    ''' </summary>
    Private filtroConsultaField As LRFiltroCobrosMetalicoType
    
    ''' <summary>
    ''' The declared type decides which members XmlSerializer writes inside FiltroConsulta, so this
    ''' element's content follows LRFiltroCobrosMetalicoType and not the travel-agency filter.
    ''' </summary>
    Public Property FiltroConsulta() As LRFiltroCobrosMetalicoType
        Get
            Return Me.filtroConsultaField
        End Get
        Set
            ' Reading a query back fills this from the FiltroConsulta element; if the incoming XML
            ' has none, the property stays Nothing.
            Me.filtroConsultaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Partial Public Class LRConsultaDetOperIntracomunitariasType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' The backing field starts as Nothing and changes only through the FiltroConsulta setter
    ''' below.
    ''' </summary>
    Private filtroConsultaField As LRFiltroDetOperIntracomunitariasType
    
    ''' <summary>
    ''' The element name matches the other queries, so code that reads queries generically still has
    ''' to switch on the enclosing type to know which filter type it gets.
    ''' </summary>
    Public Property FiltroConsulta() As LRFiltroDetOperIntracomunitariasType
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Partial Public Class LRConsultaBienesInversionType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' The filter type is LRFiltroBienInversionType; keep the singular form when referring to it.
    ''' </summary>
    Private filtroConsultaField As LRFiltroBienInversionType
    
    ''' <summary>
    ''' Changing this declared type changes what XML content is accepted under FiltroConsulta when a
    ''' capital-goods query is deserialized.
    ''' </summary>
    Public Property FiltroConsulta() As LRFiltroBienInversionType
        Get
            Return Me.filtroConsultaField
        End Get
        Set
            ' A null assignment is stored as is; no check here rejects it.
            Me.filtroConsultaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Partial Public Class LRConsultaEmitidasType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' Issued-invoice query; its filter is LRFiltroEmitidasType, separate from the received-invoice
    ''' filter below.
    ''' </summary>
    Private filtroConsultaField As LRFiltroEmitidasType
    
    ''' <summary>
    ''' Only the declared filter type separates this from the received-invoice query, so swapping
    ''' the two query types writes the same element name with different child content.
    ''' </summary>
    Public Property FiltroConsulta() As LRFiltroEmitidasType
        Get
            Return Me.filtroConsultaField
        End Get
        Set
            ' The setter stores the value with no validation, so any filter contents pass through
            ' to the serialized output unchanged.
            Me.filtroConsultaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Partial Public Class LRConsultaRecibidasType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' Received-invoice query with its own LRFiltroRecibidasType filter. The element name
    ''' FiltroConsulta matches the other queries.
    ''' </summary>
    Private filtroConsultaField As LRFiltroRecibidasType
    
    ''' <summary>
    ''' XmlSerializer reads this property back from an element in the ConsultaLR.xsd namespace,
    ''' since the class's XmlType namespace also applies to its members.
    ''' </summary>
    Public Property FiltroConsulta() As LRFiltroRecibidasType
        Get
            Return Me.filtroConsultaField
        End Get
        Set
            ' Leaving this unset produces a received-invoice query with no FiltroConsulta element
            ' at all.
            Me.filtroConsultaField = value
        End Set
    End Property
End Class

End Namespace
