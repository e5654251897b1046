' Represents one grouped line of a query response: the Proveedor party followed by NumeroFacturas,
' both mapped to child elements by XmlSerializer. The accessors store and return values unchanged.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Web.Services.Protocols

Namespace alvirioBizkaiaServiceFactRecibidas
    
    '''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
Partial Public Class RegistroRespuestaConsultaFactInformadasAgrupadasProveedorType
        
        ''' <summary>
        ''' The same PersonaFisicaJuridicaUnicaESType that the detailed record uses for its
        ''' Proveedor.
        ''' </summary>
        Private proveedorField As PersonaFisicaJuridicaUnicaESType
        
        ''' <summary>
        ''' The count is kept as a string, so no arithmetic is possible without parsing, and a
        ''' non-numeric value from a response passes through unnoticed.
        ''' </summary>
        Private numeroFacturasField As String
        
        '''<remarks/>
        Public Property Proveedor() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.proveedorField
            End Get
            Set
                Me.proveedorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumeroFacturas() As String
            Get
                Return Me.numeroFacturasField
            End Get
            Set
                Me.numeroFacturasField = value
            End Set
        End Property
    End Class
End Namespace
