' Describes a record entry of an XML response identified by a period, an IDFacturaComunitariaType
' invoice ID, an IdentificacionBien text and an optional RefExterna. It then reports the record's
' status, error code, error description and CSV. The nested anonymous class gives
' PeriodoLiquidacion its year text and TipoPeriodoType value. Every accessor just stores or
' returns its field, so the values come straight from what XmlSerializer read.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaBienBajaType
    
    Private periodoLiquidacionField As RespuestaBienBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Same IDFacturaComunitariaType as RespuestaComunitariaBajaType, which lacks the period and
    ''' IdentificacionBien.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Plain text, written and read without any format check.
    ''' </summary>
    Private identificacionBienField As String
    
    ''' <summary>
    ''' Stays Nothing when the response omits it.
    ''' </summary>
    Private refExternaField As String
    
    ''' <summary>
    ''' Status of this single record, unlike EstadoEnvio on RespuestaComunBajaType, which covers the
    ''' whole response.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' Mapped to xs:integer by the DataType setting on its property but held as a String, so the
    ''' digits are kept verbatim with no numeric range.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    ''' <summary>
    ''' Both this and the code remain Nothing when the response has no such elements.
    ''' </summary>
    Private descripcionErrorRegistroField As String
    
    ''' <summary>
    ''' Per-record CSV string, separate from the response-wide one.
    ''' </summary>
    Private cSVField As String
    
    '''<remarks/>
    Public Property PeriodoLiquidacion() As RespuestaBienBajaTypePeriodoLiquidacion
        Get
            Return Me.periodoLiquidacionField
        End Get
        Set
            Me.periodoLiquidacionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set
            Me.identificacionBienField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RefExterna() As String
        Get
            Return Me.refExternaField
        End Get
        Set
            Me.refExternaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EstadoRegistro() As EstadoRegistroType
        Get
            Return Me.estadoRegistroField
        End Get
        Set
            Me.estadoRegistroField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property CodigoErrorRegistro() As String
        Get
            Return Me.codigoErrorRegistroField
        End Get
        Set
            Me.codigoErrorRegistroField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DescripcionErrorRegistro() As String
        Get
            Return Me.descripcionErrorRegistroField
        End Get
        Set
            Me.descripcionErrorRegistroField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CSV() As String
        Get
            Return Me.cSVField
        End Get
        Set
            Me.cSVField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaBienBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Year held as text, so values are neither parsed nor checked here.
    ''' </summary>
    Private ejercicioField As String
    
    Private periodoField As TipoPeriodoType
    
    '''<remarks/>
    Public Property Ejercicio() As String
        Get
            Return Me.ejercicioField
        End Get
        Set
            Me.ejercicioField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Periodo() As TipoPeriodoType
        Get
            Return Me.periodoField
        End Get
        Set
            Me.periodoField = value
        End Set
    End Property
End Class
End Namespace
