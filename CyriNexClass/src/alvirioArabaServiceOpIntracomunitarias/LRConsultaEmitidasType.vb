' Extends ConsultaInformacion with a FiltroConsulta element typed LRFiltroEmitidasType, written
' after the inherited ones.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRConsultaEmitidasType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' Each query class here has its own filter type, so a filter built for one cannot be assigned
    ''' to another; Nothing omits the element.
    ''' </summary>
    Private filtroConsultaField As LRFiltroEmitidasType
    
    '''<remarks/>
    Public Property FiltroConsulta() As LRFiltroEmitidasType
        Get
            Return Me.filtroConsultaField
        End Get
        Set
            Me.filtroConsultaField = value
        End Set
    End Property
End Class
End Namespace
