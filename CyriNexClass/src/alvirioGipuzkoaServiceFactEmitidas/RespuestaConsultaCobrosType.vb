' Maps the response to a Cobros query in the RespuestaConsultaLR namespace. To the members
' inherited from RespuestaConsultaFacturaCobrosType it adds a repeated list of result records and
' an optional Double ClavePaginacion.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactEmitidas

    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaConsultaCobrosType
        Inherits RespuestaConsultaFacturaCobrosType

        Private registroRespuestaConsultaCobrosField() As RegistroRespuestaConsultaCobrosType

        ''' <summary>
        ''' A Double cannot be Nothing, so ClavePaginacionSpecified decides whether it is written.
        ''' After reading, a False flag means the element was absent and the 0 left in the field is
        ''' not a real key.
        ''' </summary>
        Private clavePaginacionField As Double

        Private clavePaginacionFieldSpecified As Boolean

        ''' <summary>
        ''' Naming the element on an array property makes each record a separate
        ''' RegistroRespuestaConsultaCobros sibling with no wrapper. Three records give three
        ''' consecutive elements, and an empty or Nothing array gives none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaCobros")>
        Public Property RegistroRespuestaConsultaCobros() As RegistroRespuestaConsultaCobrosType()
            Get
                Return Me.registroRespuestaConsultaCobrosField
            End Get
            Set(value As RegistroRespuestaConsultaCobrosType())
                Me.registroRespuestaConsultaCobrosField = value
            End Set
        End Property

        Public Property ClavePaginacion() As Double
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As Double)
                Me.clavePaginacionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ClavePaginacionSpecified() As Boolean
            Get
                Return Me.clavePaginacionFieldSpecified
            End Get
            Set(value As Boolean)
                Me.clavePaginacionFieldSpecified = value
            End Set
        End Property
    End Class
End Namespace
