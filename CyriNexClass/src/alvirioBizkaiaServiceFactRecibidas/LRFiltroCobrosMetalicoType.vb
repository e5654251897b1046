' Query filter in the ConsultaLR namespace with a counterparty, a submission date range, a
' modified value and a pagination key. Only this filter names its modified value CobroModificado,
' although it uses the same FacturaModificadaType as the invoice filters. CobroModificado is
' emitted only while CobroModificadoSpecified is True, and the other fields are omitted when they
' are Nothing.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>
Partial Public Class LRFiltroCobrosMetalicoType

    Inherits RegistroAlvirio

    ''' <summary>
    ''' The criterion uses ContraparteConsultaType, while the pagination key uses
    ''' PersonaFisicaJuridicaType. Because the types differ, one instance cannot fill both.
    ''' </summary>
    Private contraparteField As ContraparteConsultaType

    Private fechaPresentacionField As RangoFechaPresentacionType

    ''' <summary>
    ''' Reaches the XML only when CobroModificadoSpecified is True.
    ''' </summary>
    Private cobroModificadoField As FacturaModificadaType

    ''' <summary>
    ''' Serializer-only flag, excluded from the XML by XmlIgnore. When False, CobroModificado is
    ''' skipped whatever value it holds. It becomes True after reading XML that contains the
    ''' element.
    ''' </summary>
    Private cobroModificadoFieldSpecified As Boolean

    ''' <summary>
    ''' Dedicated anonymous key type holding just a counterparty.
    ''' </summary>
    Private clavePaginacionField As LRFiltroCobrosMetalicoTypeClavePaginacion

    '''<remarks/>
    Public Property Contraparte() As ContraparteConsultaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As ContraparteConsultaType)
            Me.contraparteField = value
        End Set
    End Property

    '''<remarks/>
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set(value As RangoFechaPresentacionType)
            Me.fechaPresentacionField = value
        End Set
    End Property

    '''<remarks/>
    Public Property CobroModificado() As FacturaModificadaType
        Get
            Return Me.cobroModificadoField
        End Get
        Set(value As FacturaModificadaType)
            Me.cobroModificadoField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CobroModificadoSpecified() As Boolean
        Get
            Return Me.cobroModificadoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.cobroModificadoFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property ClavePaginacion() As LRFiltroCobrosMetalicoTypeClavePaginacion
        Get
            Return Me.clavePaginacionField
        End Get
        Set(value As LRFiltroCobrosMetalicoTypeClavePaginacion)
            Me.clavePaginacionField = value
        End Set
    End Property
End Class
End Namespace
