' Query filter in the ConsultaLR namespace for issued invoices. It combines a series-and-date
' invoice identifier, a counterparty, two date ranges, two optional value criteria and a
' pagination key. FacturaModificada and EstadoCuadre each have their own Specified flag, and each
' value is written only when its flag is True. The two flags are independent of each other.
' Reference criteria left as Nothing are omitted, and the elements follow declaration order.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>
Partial Public Class LRFiltroEmitidasType

    Inherits RegistroAlvirio

    ''' <summary>
    ''' IDFacturaConsulta2Type carries no issuer, unlike the IDFacturaConsulta1Type used by
    ''' LRFiltroRecibidasType.
    ''' </summary>
    Private iDFacturaField As IDFacturaConsulta2Type

    ''' <summary>
    ''' Counterparty criterion as ContraparteConsultaType, a field the received-invoice filter does
    ''' not have.
    ''' </summary>
    Private contraparteField As ContraparteConsultaType

    Private fechaPresentacionField As RangoFechaPresentacionType

    ''' <summary>
    ''' A second range that reuses RangoFechaPresentacionType for the FechaCuadre element, so both
    ''' ranges share one shape.
    ''' </summary>
    Private fechaCuadreField As RangoFechaPresentacionType

    Private facturaModificadaField As FacturaModificadaType

    ''' <summary>
    ''' Gate for FacturaModificada. It is ignored in the XML itself and set True on reading when the
    ''' element exists.
    ''' </summary>
    Private facturaModificadaFieldSpecified As Boolean

    ''' <summary>
    ''' Value criterion written only when EstadoCuadreSpecified is True.
    ''' </summary>
    Private estadoCuadreField As EstadoCuadreType

    ''' <summary>
    ''' Independent of FacturaModificadaSpecified. For example, with FacturaModificadaSpecified =
    ''' True and this False, only FacturaModificada appears, and EstadoCuadre is dropped even if it
    ''' was assigned.
    ''' </summary>
    Private estadoCuadreFieldSpecified As Boolean

    ''' <summary>
    ''' Pagination key of the same type as LRBajaExpedidasType.IDFactura. It is written last.
    ''' </summary>
    Private clavePaginacionField As IDFacturaExpedidaBCType

    '''<remarks/>
    Public Property IDFactura() As IDFacturaConsulta2Type
        Get
            Return Me.iDFacturaField
        End Get
        Set(value As IDFacturaConsulta2Type)
            Me.iDFacturaField = value
        End Set
    End Property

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
    Public Property FechaCuadre() As RangoFechaPresentacionType
        Get
            Return Me.fechaCuadreField
        End Get
        Set(value As RangoFechaPresentacionType)
            Me.fechaCuadreField = value
        End Set
    End Property

    '''<remarks/>
    Public Property FacturaModificada() As FacturaModificadaType
        Get
            Return Me.facturaModificadaField
        End Get
        Set(value As FacturaModificadaType)
            Me.facturaModificadaField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property FacturaModificadaSpecified() As Boolean
        Get
            Return Me.facturaModificadaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.facturaModificadaFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property EstadoCuadre() As EstadoCuadreType
        Get
            Return Me.estadoCuadreField
        End Get
        Set(value As EstadoCuadreType)
            Me.estadoCuadreField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property EstadoCuadreSpecified() As Boolean
        Get
            Return Me.estadoCuadreFieldSpecified
        End Get
        Set(value As Boolean)
            Me.estadoCuadreFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property ClavePaginacion() As IDFacturaExpedidaBCType
        Get
            Return Me.clavePaginacionField
        End Get
        Set(value As IDFacturaExpedidaBCType)
            Me.clavePaginacionField = value
        End Set
    End Property
End Class
End Namespace
