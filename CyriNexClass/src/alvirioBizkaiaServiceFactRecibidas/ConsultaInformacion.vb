' Declares the base request shape shared by the query messages. It holds only the Cabecera header,
' and its XmlInclude list registers the query and response types that are written and read through
' it. Once registered, an instance of any of those types held in a ConsultaInformacion-typed
' member is written with an xsi:type attribute naming its type and is rebuilt as that type on
' reading.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServiceFactRecibidas

    ''' <summary>
    ''' XmlSerializer throws InvalidOperationException if it meets an unregistered subtype of
    ''' ConsultaInformacion in a base-typed member. Adding a new query or response type therefore
    ''' means adding an entry to this list.
    ''' </summary>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaFacturaPagosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaPagosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaInmueblesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaInmueblesAdicionalesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaFacturaCobrosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaCobrosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRDetOperIntracomunitariasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasEmitidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaInmueblesAdicionalesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaPagosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaCobrosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaLROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaDetOperIntracomunitariasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaEmitidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaRecibidasType)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Public Class ConsultaInformacion

        ''' <summary>
        ''' XmlSerializer writes base-class members before those a subtype adds, so in every
        ''' included type the Cabecera element comes first.
        ''' </summary>
        Private cabeceraField As CabeceraConsultaAlvirio

        '''<remarks/>
        Public Property Cabecera() As CabeceraConsultaAlvirio
            Get
                Return Me.cabeceraField
            End Get
            Set
                Me.cabeceraField = value
            End Set
        End Property
    End Class

End Namespace
