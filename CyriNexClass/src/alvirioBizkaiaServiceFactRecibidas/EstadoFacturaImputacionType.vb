' Holds EstadoCuadre and TimestampEstadoCuadre as they appear in a response. Its XmlType namespace
' differs from the one on DatosInmuebleType, so changing it alters which elements XmlSerializer
' accepts for this type.
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>
Partial Public Class EstadoFacturaImputacionType

    Private estadoCuadreField As EstadoCuadreType

    ''' <summary>
    ''' When a response lacks EstadoCuadre, the serializer leaves this False and EstadoCuadre keeps
    ''' its default value, so check this flag before relying on that value.
    ''' </summary>
    Private estadoCuadreFieldSpecified As Boolean

    ''' <summary>
    ''' The timestamp stays raw text; no date parsing takes place.
    ''' </summary>
    Private timestampEstadoCuadreField As String

    '''<remarks/>
    Public Property EstadoCuadre() As EstadoCuadreType
        Get
            Return Me.estadoCuadreField
        End Get
        Set
            Me.estadoCuadreField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property EstadoCuadreSpecified() As Boolean
        Get
            Return Me.estadoCuadreFieldSpecified
        End Get
        Set
            Me.estadoCuadreFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property TimestampEstadoCuadre() As String
        Get
            Return Me.timestampEstadoCuadreField
        End Get
        Set
            Me.timestampEstadoCuadreField = value
        End Set
    End Property
End Class
End Namespace
