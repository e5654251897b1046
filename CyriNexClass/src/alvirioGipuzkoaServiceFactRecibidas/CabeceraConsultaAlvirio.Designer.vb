Option Strict Off
Option Explicit On

Imports System.Web.Services.Protocols
Imports System.Web.Services
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace alvirioGipuzkoaServiceFactRecibidas
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class CabeceraConsultaAlvirio
        Inherits Object
        
        Private iDVersionAlvirioField As VersionAlvirioType
        
        Private titularField As PersonaFisicaJuridicaUnicaESType
        
        '''<remarks/>
        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                Return Me.iDVersionAlvirioField
            End Get
            Set
                Me.iDVersionAlvirioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Titular() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.titularField
            End Get
            Set
                Me.titularField = value
            End Set
        End Property
    End Class
    
End Namespace
