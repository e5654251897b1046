' Query filter in the ConsultaLR namespace for capital-good entries. It combines an invoice
' identifier, a submission date range, a modified-invoice value, a good identifier and a
' pagination key. Reference-typed criteria left as Nothing are simply omitted from the XML.
' FacturaModificada is written only when FacturaModificadaSpecified is True. The pagination key is
' a ClavePaginacionBienType, which carries issuer, series, date and good identifier.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>
Partial Public Class LRFiltroBienInversionType

    Inherits RegistroAlvirio

    ''' <summary>
    ''' Invoice criterion that includes an issuer block, unlike the IDFacturaConsulta2Type used by
    ''' the issued-invoice filter.
    ''' </summary>
    Private iDFacturaField As IDFacturaConsulta1Type

    ''' <summary>
    ''' Date range type shared with the other ConsultaLR filters in this namespace.
    ''' </summary>
    Private fechaPresentacionField As RangoFechaPresentacionType

    ''' <summary>
    ''' Holds the value, but whether it reaches the XML depends solely on the flag below.
    ''' </summary>
    Private facturaModificadaField As FacturaModificadaType

    ''' <summary>
    ''' Companion flag read by XmlSerializer and itself never serialized. FacturaModificada is
    ''' emitted only when this is True, and on deserialization it is set True when the element is
    ''' present. It defaults to False, so setting FacturaModificada alone produces no element. Set
    ''' both FacturaModificada and FacturaModificadaSpecified = True to send it.
    ''' </summary>
    Private facturaModificadaFieldSpecified As Boolean

    ''' <summary>
    ''' Free-text good identifier, separate from the one inside the pagination key.
    ''' </summary>
    Private identificacionBienField As String

    ''' <summary>
    ''' Pagination key written last, after every filter criterion.
    ''' </summary>
    Private clavePaginacionField As ClavePaginacionBienType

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
    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set(value As String)
            Me.identificacionBienField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ClavePaginacion() As ClavePaginacionBienType
        Get
            Return Me.clavePaginacionField
        End Get
        Set(value As ClavePaginacionBienType)
            Me.clavePaginacionField = value
        End Set
    End Property
End Class
End Namespace
