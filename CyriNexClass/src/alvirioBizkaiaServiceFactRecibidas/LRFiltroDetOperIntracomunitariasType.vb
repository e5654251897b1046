' Query filter in the ConsultaLR namespace with an issuer-qualified invoice identifier, a
' submission date range, a modified-invoice value and a pagination key. FacturaModificada is
' governed by FacturaModificadaSpecified in the usual XmlSerializer way. Reference fields left as
' Nothing are omitted. The fields are written in declaration order after any inherited
' RegistroAlvirio members.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>
Partial Public Class LRFiltroDetOperIntracomunitariasType

    Inherits RegistroAlvirio

    ''' <summary>
    ''' Same invoice criterion type as the capital-good and received-invoice filters.
    ''' </summary>
    Private iDFacturaField As IDFacturaConsulta1Type

    Private fechaPresentacionField As RangoFechaPresentacionType

    Private facturaModificadaField As FacturaModificadaType

    ''' <summary>
    ''' When False, which is the default, FacturaModificada is not written. Deserialization sets it
    ''' to True if the element is present.
    ''' </summary>
    Private facturaModificadaFieldSpecified As Boolean

    ''' <summary>
    ''' The paging key is typed as IDFacturaComunitariaType, the same class that
    ''' LROperacionIntracomunitariaType and its removal record use for IDFactura, rather than a
    ''' dedicated anonymous type.
    ''' </summary>
    Private clavePaginacionField As IDFacturaComunitariaType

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
    Public Property ClavePaginacion() As IDFacturaComunitariaType
        Get
            Return Me.clavePaginacionField
        End Get
        Set(value As IDFacturaComunitariaType)
            Me.clavePaginacionField = value
        End Set
    End Property

End Class
End Namespace
