' Describes a record entry of an XML response identified by an IDFacturaExpedidaType and an
' optional RefExterna. It reports the record's status, an error code and description, and a CSV.
' Each property is a bare field accessor with no checks, filled by XmlSerializer on read.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaExpedidaBajaType
    
    ''' <summary>
    ''' Same ID type as LRfacturasEmitidasType.IDFactura, not the BC variant used by
    ''' LRBajaExpedidasType.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaType
    
    Private refExternaField As String
    
    ''' <summary>
    ''' Per-record status, separate from EstadoEnvio in RespuestaComunBajaType.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' An integer in the schema through DataType, yet kept as a String, so its digits pass through
    ''' unchanged with no Int32 bound.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    ''' <summary>
    ''' Remains Nothing when the response has no description for this record.
    ''' </summary>
    Private descripcionErrorRegistroField As String
    
    Private cSVField As String
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaExpedidaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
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
End Namespace
