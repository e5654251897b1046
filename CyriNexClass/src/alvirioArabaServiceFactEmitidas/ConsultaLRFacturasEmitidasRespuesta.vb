' Defines the classes XmlSerializer uses to write and read the filter part of an issued-invoice
' query. LRFiltroEmitidasType holds the optional criteria, and IDFacturaConsulta2Type identifies
' one invoice inside it. Callers fill only the criteria they want, because XmlSerializer writes no
' element for a reference-typed member left as Nothing. The two enum-typed criteria are dropped
' unless their paired Specified flag is True, even when a value was assigned.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceFactEmitidas
  
  ''' <summary>
  ''' Query filter for issued invoices. RegistroAlvirio members are written first, then these in the
  ''' order declared here, so reordering the properties changes the element order on the wire.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
  Public Class LRFiltroEmitidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' This criterion's type is declared under a different XML namespace than this class, so its
    ''' child elements are qualified with that other namespace.
    ''' </summary>
    Private iDFacturaField As IDFacturaConsulta2Type
    
    Private contraparteField As ContraparteConsultaType
    
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    Private fechaCuadreField As RangoFechaPresentacionType
    
    Private facturaModificadaField As FacturaModificadaType
    
    ''' <summary>
    ''' An enum field always holds a value, the enum's zero value by default, so only this flag
    ''' tells the serializer whether FacturaModificada was chosen. When reading, the flag is set
    ''' True if the element was present.
    ''' </summary>
    Private facturaModificadaFieldSpecified As Boolean
    
    Private estadoCuadreField As EstadoCuadreType
    
    ''' <summary>
    ''' Same pairing for EstadoCuadre: set EstadoCuadreSpecified to True after assigning it, or the
    ''' criterion is silently left out.
    ''' </summary>
    Private estadoCuadreFieldSpecified As Boolean
    
    Private clavePaginacionField As IDFacturaExpedidaBCType
    
    Public Property IDFactura() As IDFacturaConsulta2Type
      Get
        Return Me.iDFacturaField
      End Get
      Set
        Me.iDFacturaField = value
      End Set
    End Property
    
    Public Property Contraparte() As ContraparteConsultaType
      Get
        Return Me.contraparteField
      End Get
      Set
        Me.contraparteField = value
      End Set
    End Property
    
    Public Property FechaPresentacion() As RangoFechaPresentacionType
      Get
        Return Me.fechaPresentacionField
      End Get
      Set
        Me.fechaPresentacionField = value
      End Set
    End Property
    
    Public Property FechaCuadre() As RangoFechaPresentacionType
      Get
        Return Me.fechaCuadreField
      End Get
      Set
        Me.fechaCuadreField = value
      End Set
    End Property
    
    Public Property FacturaModificada() As FacturaModificadaType
      Get
        Return Me.facturaModificadaField
      End Get
      Set
        Me.facturaModificadaField = value
      End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore stops the flag from being written as its own element. The serializer links it to
    ''' FacturaModificada by the name-plus-Specified convention, so renaming either one breaks the
    ''' link.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaModificadaSpecified() As Boolean
      Get
        Return Me.facturaModificadaFieldSpecified
      End Get
      Set
        Me.facturaModificadaFieldSpecified = value
      End Set
    End Property
    
    Public Property EstadoCuadre() As EstadoCuadreType
      Get
        Return Me.estadoCuadreField
      End Get
      Set
        Me.estadoCuadreField = value
      End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EstadoCuadreSpecified() As Boolean
      Get
        Return Me.estadoCuadreFieldSpecified
      End Get
      Set
        Me.estadoCuadreFieldSpecified = value
      End Set
    End Property
    
    Public Property ClavePaginacion() As IDFacturaExpedidaBCType
      Get
        Return Me.clavePaginacionField
      End Get
      Set
        Me.clavePaginacionField = value
      End Set
    End Property
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
  Public Class IDFacturaConsulta2Type
    
    Private numSerieFacturaEmisorField As String
    
    ''' <summary>
    ''' Kept as a String, so the serializer applies no date formatting. The text is sent exactly as
    ''' supplied and must already match the schema's format.
    ''' </summary>
    Private fechaExpedicionFacturaEmisorField As String
    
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
  
End Namespace
