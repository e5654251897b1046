' Holds one reply record from the RespuestaSuministro schema in classes that XmlSerializer reads
' and writes. The record carries a settlement period, counterparty, operation key, registration
' status, an optional error code and description, and a CSV value. Every property only gets or
' sets its private backing field, so nothing here validates, defaults or links the fields; the XML
' shape comes only from the attributes. The period is an anonymous nested schema type, so a reply
' is read into a RespuestaOperacionesSegurosBajaType whose PeriodoLiquidacion refers to a separate
' RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion instance.
Option Strict On
Option Explicit On


Namespace alvirioArabaServiceBienesInversion
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaOperacionesSegurosBajaType
    
    ''' <summary>
    ''' Nothing by default. While it is Nothing the serializer writes no PeriodoLiquidacion element,
    ''' and on reading it stays Nothing when the reply has none, so callers must check it before
    ''' reading Ejercicio or Periodo.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private claveOperacionField As ClaveOperacionType
    
    Private estadoRegistroField As EstadoRegistroType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    Private cSVField As String
    
    ''' <summary>
    ''' The class-level DebuggerStepThrough attribute makes the debugger step over these accessors,
    ''' because they hold no logic worth stepping into.
    ''' </summary>
    Public Property PeriodoLiquidacion() As RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
        Get
            Return Me.periodoLiquidacionField
        End Get
        Set
            Me.periodoLiquidacionField = value
        End Set
    End Property
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    Public Property ClaveOperacion() As ClaveOperacionType
        Get
            Return Me.claveOperacionField
        End Get
        Set
            Me.claveOperacionField = value
        End Set
    End Property
    
    Public Property EstadoRegistro() As EstadoRegistroType
        Get
            Return Me.estadoRegistroField
        End Get
        Set
            Me.estadoRegistroField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as a String but mapped to xs:integer, so the code travels as text and no numeric
    ''' conversion happens in this class. Callers that compare or branch on the code must parse it
    ''' themselves.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
    Public Property CodigoErrorRegistro() As String
        Get
            Return Me.codigoErrorRegistroField
        End Get
        Set
            Me.codigoErrorRegistroField = value
        End Set
    End Property
    
    Public Property DescripcionErrorRegistro() As String
        Get
            Return Me.descripcionErrorRegistroField
        End Get
        Set
            Me.descripcionErrorRegistroField = value
        End Set
    End Property
    
    Public Property CSV() As String
        Get
            Return Me.cSVField
        End Get
        Set
            Me.cSVField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' The year is held as text, so no range or format check happens here and the value is written
    ''' exactly as assigned.
    ''' </summary>
    Private ejercicioField As String
    
    Private periodoField As TipoPeriodoType
    
    Public Property Ejercicio() As String
        Get
            Return Me.ejercicioField
        End Get
        Set
            Me.ejercicioField = value
        End Set
    End Property
    
    Public Property Periodo() As TipoPeriodoType
        Get
            Return Me.periodoField
        End Get
        Set
            Me.periodoField = value
        End Set
    End Property
End Class

End Namespace
