Imports System
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports System.Diagnostics
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServicePagoRecibidas
    
    ''' <summary>
    ''' Identifier with issuer, series number, an optional NumSerieFacturaEmisorResumenFin and issue
    ''' date, written as child elements in that property order.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>  _
    Public Class IDFacturaExpedidaType
        
        ''' <summary>
        ''' Uses IDFacturaExpedidaTypeIDEmisorFactura, which carries only a NIF, so this type cannot
        ''' identify the issuer by NombreRazon or by IDOtro.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaExpedidaTypeIDEmisorFactura
        
        Private numSerieFacturaEmisorField As String
        
        ''' <summary>
        ''' Because element order follows property order, this element sits between
        ''' NumSerieFacturaEmisor and FechaExpedicionFacturaEmisor in the XML.
        ''' </summary>
        Private numSerieFacturaEmisorResumenFinField As String
        
        ''' <summary>
        ''' Stored as a string, so whatever date text the caller supplies goes out unchanged.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String
        
        Public Property IDEmisorFactura() As IDFacturaExpedidaTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set
                Me.iDEmisorFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Null omits the element and an empty string writes it empty, the same rule as for
        ''' NumSerieFacturaEmisorResumenFin.
        ''' </summary>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A null string here is omitted, while an empty string still emits an empty
        ''' NumSerieFacturaEmisorResumenFin element.
        ''' </summary>
        Public Property NumSerieFacturaEmisorResumenFin() As String
            Get
                Return Me.numSerieFacturaEmisorResumenFinField
            End Get
            Set
                Me.numSerieFacturaEmisorResumenFinField = value
            End Set
        End Property
        
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Anonymous issuer type bound to IDFacturaExpedidaType. It has the same single NIF member as
    ''' IDFacturaExpedidaBCTypeIDEmisorFactura, but the two are distinct classes, so an instance of
    ''' one cannot be assigned where the other is declared.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>  _
    Public Class IDFacturaExpedidaTypeIDEmisorFactura
        
        ''' <summary>
        ''' When Nothing, NIF is left out and IDEmisorFactura is written with no content.
        ''' </summary>
        Private nIFField As String
        
        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set
                Me.nIFField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Identifier whose issuer block allows NombreRazon plus either a NIF or an IDOtro.
    ''' IDFacturaExpedidaType, by contrast, has a NIF-only issuer.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>  _
    Public Class IDFacturaConsulta1Type
        
        ''' <summary>
        ''' Nothing here omits the whole issuer block, so only the series number and date are
        ''' written.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaConsulta1TypeIDEmisorFactura
        
        Private numSerieFacturaEmisorField As String
        
        Private fechaExpedicionFacturaEmisorField As String
        
        Public Property IDEmisorFactura() As IDFacturaConsulta1TypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set
                Me.iDEmisorFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Together with FechaExpedicionFacturaEmisor, this is the part of the identifier that does
        ''' not depend on the issuer block. Both are plain text with no format check.
        ''' </summary>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property
        
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Anonymous issuer type laid out like ClavePaginacionBienTypeIDEmisorFactura and
    ''' ContraparteConsultaType, with NombreRazon followed by the NIF/IDOtro choice.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>  _
    Public Class IDFacturaConsulta1TypeIDEmisorFactura
        
        ''' <summary>
        ''' Declared first, so it is written before the NIF or IDOtro element.
        ''' </summary>
        Private nombreRazonField As String
        
        ''' <summary>
        ''' The serializer inspects this value's runtime type at each write. The declared type
        ''' Object gives no compile-time check of which alternative is stored.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' Nothing omits NombreRazon, and the NIF or IDOtro element can still be written on its
        ''' own.
        ''' </summary>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same NIF/IDOtro choice as the other issuer types. The tag comes from the runtime type of
        ''' Item, so only an IDOtroType or a String can be serialized, and Nothing writes neither.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a Desde/Hasta pair as raw strings. This class checks neither their format nor that
    ''' Desde comes before Hasta, and whatever is set is sent unchanged.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>  _
    Public Class RangoFechaPresentacionType
        
        ''' <summary>
        ''' Desde and Hasta are independent, so leaving one Nothing sends a range with only the
        ''' other bound.
        ''' </summary>
        Private desdeField As String
        
        Private hastaField As String
        
        ''' <summary>
        ''' Declared first, so Desde precedes Hasta in the XML.
        ''' </summary>
        Public Property Desde() As String
            Get
                Return Me.desdeField
            End Get
            Set
                Me.desdeField = value
            End Set
        End Property
        
        Public Property Hasta() As String
            Get
                Return Me.hastaField
            End Get
            Set
                Me.hastaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Descriptor with NombreRazon and a NIF/IDOtro choice. Unlike the anonymous issuer types it is
    ''' a named schema type, so other elements can reuse it by name.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>  _
    Public Class ContraparteConsultaType
        
        Private nombreRazonField As String
        
        ''' <summary>
        ''' A String stored here for NIF is not format-checked, and any text is accepted and sent.
        ''' </summary>
        Private itemField As Object
        
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Choice member: a String is written as NIF and an IDOtroType as IDOtro. The setter
        ''' accepts any other type, but serializing the object then fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike IDFacturaConsulta1Type, this identifier carries no issuer block, only the series
    ''' number and the issue date.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>  _
    Public Class IDFacturaConsulta2Type
        
        ''' <summary>
        ''' Without an issuer block, two invoices that share series number and issue date cannot be
        ''' told apart by this type alone.
        ''' </summary>
        Private numSerieFacturaEmisorField As String
        
        Private fechaExpedicionFacturaEmisorField As String
        
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same handling as in IDFacturaConsulta1Type. There is no date parsing, and Nothing omits
        ''' the element.
        ''' </summary>
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class
    
End Namespace
