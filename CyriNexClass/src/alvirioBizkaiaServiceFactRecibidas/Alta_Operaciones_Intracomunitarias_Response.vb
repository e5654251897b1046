' Models one record read from a query of DetOperIntracomunitarias data.
' RegistroRespuestaConsultaDetOperIntracomunitariasType bundles the invoice identifier, the
' operation details, the submission data and the invoice status, and XmlSerializer fills these
' members in declaration order. The record sits in the RespuestaConsultaLR.xsd namespace, while
' its identifier classes sit in SuministroInformacion.xsd, so one record mixes two XML namespaces.
' The issuer is given by a name plus one of two alternative identifier elements, held in a single
' Object member.
Namespace alvirioBizkaiaServiceFactRecibidas
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class RegistroRespuestaConsultaDetOperIntracomunitariasType

        ''' <summary>
        ''' Any of these four members stays Nothing when the response lacks the matching element, so
        ''' check each one before dereferencing it.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        Private datosDetOperIntracomunitariasField As RespuestaDetOperIntracomunitariaType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Uses EstadoFactura2Type, not the EstadoFacturaType used by the Emitidas and Recibidas
        ''' records, so status handling written for those records does not apply here unchanged.
        ''' </summary>
        Private estadoFacturaField As EstadoFactura2Type

        ''' <remarks/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property DatosDetOperIntracomunitarias() As RespuestaDetOperIntracomunitariaType
            Get
                Return Me.datosDetOperIntracomunitariasField
            End Get
            Set
                Me.datosDetOperIntracomunitariasField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EstadoFactura() As EstadoFactura2Type
            Get
                Return Me.estadoFacturaField
            End Get
            Set
                Me.estadoFacturaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Public Class IDFacturaComunitariaType

        Private iDEmisorFacturaField As IDFacturaComunitariaTypeIDEmisorFactura

        Private numSerieFacturaEmisorField As String

        Private fechaExpedicionFacturaEmisorField As String

        ''' <remarks/>
        Public Property IDEmisorFactura() As IDFacturaComunitariaTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set
                Me.iDEmisorFacturaField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Public Class IDFacturaComunitariaTypeIDEmisorFactura

        Private nombreRazonField As String

        ''' <summary>
        ''' Holds a choice between an IDOtro element and a NIF element, and XmlSerializer picks the
        ''' element name from the runtime type. A String is written as NIF and an IDOtroType as
        ''' IDOtro. When reading, the element found decides which type is stored. A value of any
        ''' other type makes serialization fail with InvalidOperationException.
        ''' </summary>
        Private itemField As Object

        ''' <remarks/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
        Public Property Item() As Object
            Get
                ' Callers must test the runtime type, for example TypeOf Item Is String, before
                ' casting the result.
                Return Me.itemField
            End Get
            Set
                ' No type check happens here, so a value of the wrong type only fails later, when
                ' the object is serialized.
                Me.itemField = value
            End Set
        End Property
    End Class

End Namespace
