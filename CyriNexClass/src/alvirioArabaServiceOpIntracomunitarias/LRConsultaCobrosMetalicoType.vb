' Adds to ConsultaInformacion one FiltroConsulta element of type LRFiltroCobrosMetalicoType,
' serialized after whatever the base class contributes.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRConsultaCobrosMetalicoType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' The setter stores the reference as given, so edits to the filter object after assignment
    ''' still reach the serialized request.
    ''' </summary>
    Private filtroConsultaField As LRFiltroCobrosMetalicoType
    
    '''<remarks/>
    Public Property FiltroConsulta() As LRFiltroCobrosMetalicoType
        Get
            Return Me.filtroConsultaField
        End Get
        Set
            Me.filtroConsultaField = value
        End Set
    End Property
End Class
End Namespace
