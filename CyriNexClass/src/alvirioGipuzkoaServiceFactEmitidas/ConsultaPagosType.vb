' Wraps an LRFiltroPagosType filter in a ConsultaLR request derived from ConsultaInformacion,
' serialized with the base members first and then FiltroConsultaPagos.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactEmitidas

    <Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Partial Public Class ConsultaPagosType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' A Nothing filter writes no FiltroConsultaPagos element.
        ''' </summary>
        Private filtroConsultaPagosField As LRFiltroPagosType

        Public Property FiltroConsultaPagos() As LRFiltroPagosType
            Get
                Return Me.filtroConsultaPagosField
            End Get
            Set(value As LRFiltroPagosType)
                Me.filtroConsultaPagosField = value
            End Set
        End Property
    End Class
End Namespace
