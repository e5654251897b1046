' Describes a record entry of an XML response with an IDFacturaRecibidaNombreBCType identifier,
' the record's status, and an error code and description. Unlike RespuestaRecibidaBajaType, it has
' no RefExterna or CSV. Properties only read and write their fields.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Public Class RespuestaRecibidaPagoType
    
    ''' <summary>
    ''' Shares its identifier type with RespuestaRecibidaBajaType.
    ''' </summary>
    Private iDFacturaField As IDFacturaRecibidaNombreBCType
    
    ''' <summary>
    ''' Status of this record alone; nothing here sets it.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' xs:integer in the schema via DataType, held as a String so no numeric conversion or Int32
    ''' limit applies.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    ''' <summary>
    ''' Stays Nothing when the response includes no description.
    ''' </summary>
    Private descripcionErrorRegistroField As String
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaRecibidaNombreBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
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
End Class
End Namespace
