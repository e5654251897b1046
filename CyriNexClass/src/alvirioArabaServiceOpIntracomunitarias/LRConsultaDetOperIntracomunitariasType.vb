' Represents a ConsultaInformacion query whose only extra member is a FiltroConsulta of type
' LRFiltroDetOperIntracomunitariasType. The serializer emits it after the base elements.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRConsultaDetOperIntracomunitariasType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' No default is created: until a filter is assigned this stays Nothing and no FiltroConsulta
    ''' element is written.
    ''' </summary>
    Private filtroConsultaField As LRFiltroDetOperIntracomunitariasType
    
    '''<remarks/>
    Public Property FiltroConsulta() As LRFiltroDetOperIntracomunitariasType
        Get
            Return Me.filtroConsultaField
        End Get
        Set
            Me.filtroConsultaField = value
        End Set
    End Property
End Class
End Namespace
