' Extends the ConsultaInformacion query with a single FiltroConsulta typed
' LRFiltroBienInversionType, written by XmlSerializer after the inherited elements.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRConsultaBienesInversionType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' Assigned by the caller; Nothing leaves FiltroConsulta out of the XML entirely, and nothing
    ''' here stops that.
    ''' </summary>
    Private filtroConsultaField As LRFiltroBienInversionType
    
    '''<remarks/>
    Public Property FiltroConsulta() As LRFiltroBienInversionType
        Get
            Return Me.filtroConsultaField
        End Get
        Set
            Me.filtroConsultaField = value
        End Set
    End Property
End Class
End Namespace
