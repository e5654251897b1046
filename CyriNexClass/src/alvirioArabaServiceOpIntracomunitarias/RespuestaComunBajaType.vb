' Serves as the shared XML base for eight response classes whose names begin RespuestaLRBaja. The
' XmlInclude attributes register each of them, so XmlSerializer can write and read them through a
' base-typed reference, tagging the real class with xsi:type. A derived class missing from this
' list cannot be serialized through such a reference. The four response-level values here come
' before any elements a derived class adds.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOperacionesSegurosType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaAgenciasViajesType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaIMetalicoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOComunitariasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaBienesInversionType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFEmitidasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasPagosType))>  _
Public Class RespuestaComunBajaType
    
    ''' <summary>
    ''' Response-wide CSV; each record class, such as RespuestaExpedidaBajaType, carries its own as
    ''' well.
    ''' </summary>
    Private cSVField As String
    
    Private datosPresentacionField As DatosPresentacionType
    
    ''' <summary>
    ''' Left Nothing, the Cabecera element is omitted.
    ''' </summary>
    Private cabeceraField As CabeceraAlvirioBaja
    
    ''' <summary>
    ''' Status for the whole response, as opposed to the EstadoRegistro each record reports.
    ''' </summary>
    Private estadoEnvioField As EstadoEnvioType
    
    '''<remarks/>
    Public Property CSV() As String
        Get
            Return Me.cSVField
        End Get
        Set
            Me.cSVField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DatosPresentacion() As DatosPresentacionType
        Get
            Return Me.datosPresentacionField
        End Get
        Set
            Me.datosPresentacionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Cabecera() As CabeceraAlvirioBaja
        Get
            Return Me.cabeceraField
        End Get
        Set
            Me.cabeceraField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EstadoEnvio() As EstadoEnvioType
        Get
            Return Me.estadoEnvioField
        End Get
        Set
            Me.estadoEnvioField = value
        End Set
    End Property
End Class
End Namespace
