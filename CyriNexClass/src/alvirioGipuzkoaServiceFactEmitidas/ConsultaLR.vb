' Six request classes for querying records that were already submitted. Each is a
' ConsultaInformacion subclass that adds exactly one FiltroConsulta element, typed for one record
' family. A caller fills the filter, assigns it to FiltroConsulta and passes the object to
' XmlSerializer, which writes the inherited ConsultaInformacion members first and FiltroConsulta
' after them. The classes share no state and differ only in the filter type they accept, which the
' compiler enforces on assignment.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactEmitidas
    ''' <summary>
    ''' Serializable lets formatters that honour the attribute copy filtroConsultaField along with
    ''' the inherited fields. The XmlType namespace ties the class to the consultation schema rather
    ''' than to the namespaces used by the invoice and response classes.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class LRConsultaAgenciasViajesType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' Nothing until assigned; while it is Nothing, XmlSerializer writes no FiltroConsulta
        ''' element, so the request carries only the inherited members.
        ''' </summary>
        Private filtroConsultaField As LRFiltroAgenciasViajesType

        '<summary>
        'FiltroConsulta
        '</summary>
        Public Property FiltroConsulta As LRFiltroAgenciasViajesType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                ' Stores the caller's instance without copying it, so changes made to that filter
                ' object afterwards still show up when the request is serialized.
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same shape as LRConsultaAgenciasViajesType; only an LRFiltroCobrosMetalicoType is accepted
    ''' as the filter.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class LRConsultaCobrosMetalicoType
        Inherits ConsultaInformacion

        Private filtroConsultaField As LRFiltroCobrosMetalicoType

        '<summary>
        'FiltroConsulta
        '</summary>
        Public Property FiltroConsulta As LRFiltroCobrosMetalicoType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same pattern again, with LRFiltroDetOperIntracomunitariasType as the only accepted filter.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class LRConsultaDetOperIntracomunitariasType
        Inherits ConsultaInformacion

        Private filtroConsultaField As LRFiltroDetOperIntracomunitariasType

        '<summary>
        'FiltroConsulta
        '</summary>
        Public Property FiltroConsulta As LRFiltroDetOperIntracomunitariasType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class LRConsultaBienesInversionType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' The filter type is spelled LRFiltroBienInversionType, singular, while the class name
        ''' uses the plural, so search for that exact name when tracing this filter.
        ''' </summary>
        Private filtroConsultaField As LRFiltroBienInversionType

        '<summary>
        'FiltroConsulta
        '</summary>
        Public Property FiltroConsulta As LRFiltroBienInversionType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Query over issued invoices, the counterpart of LRConsultaRecibidasType below; the two differ
    ''' only in the filter type.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class LRConsultaEmitidasType
        Inherits ConsultaInformacion

        Private filtroConsultaField As LRFiltroEmitidasType

        '<summary>
        'FiltroConsulta
        '</summary>
        Public Property FiltroConsulta As LRFiltroEmitidasType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class LRConsultaRecibidasType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' As in the other five classes, a Nothing filter leaves FiltroConsulta out of the XML
        ''' entirely.
        ''' </summary>
        Private filtroConsultaField As LRFiltroRecibidasType

        '<summary>
        'FiltroConsulta
        '</summary>
        Public Property FiltroConsulta As LRFiltroRecibidasType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class
End Namespace
