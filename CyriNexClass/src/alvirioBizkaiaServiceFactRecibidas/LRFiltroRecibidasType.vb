' Query filter in the ConsultaLR namespace for received invoices. It has an issuer-qualified
' invoice identifier, submission and FechaCuadre date ranges, two flag-gated value criteria and a
' pagination key. It matches LRFiltroEmitidasType except that it has no counterparty criterion and
' uses different identifier and key types. FacturaModificada and EstadoCuadre are each written
' only when their own Specified flag is True. Nothing references are omitted.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>
Partial Public Class LRFiltroRecibidasType

    Inherits RegistroAlvirio

    ''' <summary>
    ''' IDFacturaConsulta1Type includes an issuer block, which LRFiltroEmitidasType's identifier
    ''' lacks.
    ''' </summary>
    Private iDFacturaField As IDFacturaConsulta1Type

    Private fechaPresentacionField As RangoFechaPresentacionType

    ''' <summary>
    ''' Second range using the same RangoFechaPresentacionType shape, written under the FechaCuadre
    ''' element name.
    ''' </summary>
    Private fechaCuadreField As RangoFechaPresentacionType

    Private facturaModificadaField As FacturaModificadaType

    ''' <summary>
    ''' FacturaModificada is written only when this is True. The flag defaults to False and becomes
    ''' True after reading XML that contains the element.
    ''' </summary>
    Private facturaModificadaFieldSpecified As Boolean

    Private estadoCuadreField As EstadoCuadreType

    ''' <summary>
    ''' Separate gate for EstadoCuadre. Setting FacturaModificadaSpecified does not affect it, so
    ''' each value needs its own flag set to be sent.
    ''' </summary>
    Private estadoCuadreFieldSpecified As Boolean

    ''' <summary>
    ''' Pagination key of the same type as LRBajaRecibidasType.IDFactura. It is written after every
    ''' criterion.
    ''' </summary>
    Private clavePaginacionField As IDFacturaRecibidaNombreBCType

    '''<remarks/>
    Public Property IDFactura() As IDFacturaConsulta1Type
        Get
            Return Me.iDFacturaField
        End Get
        Set(value As IDFacturaConsulta1Type)
            Me.iDFacturaField = value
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
    Public Property ClavePaginacion() As IDFacturaRecibidaNombreBCType
        Get
            Return Me.clavePaginacionField
        End Get
        Set(value As IDFacturaRecibidaNombreBCType)
            Me.clavePaginacionField = value
        End Set
    End Property
End Class
End Namespace
