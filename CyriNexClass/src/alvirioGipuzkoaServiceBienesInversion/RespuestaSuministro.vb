Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceBienesInversion
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaBienBajaType
    
    ''' <summary>
    ''' The schema declares this period inline, so it is a class of its own. It cannot be assigned
    ''' from the same-shaped PeriodoLiquidacion classes of the other line types in this file; moving
    ''' a period between them means copying Ejercicio and Periodo one by one.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaBienBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' The invoice identifier here is an IDFacturaComunitariaType, unlike the
    ''' IDFacturaRecibidaNombreBCType and IDFacturaExpedidaType on the other line classes. Code
    ''' handling several line kinds therefore cannot hold the identifier in one shared variable
    ''' type.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Among the line classes in this file, only this one carries IdentificacionBien next to the
    ''' invoice identifier. It is plain text with no format check.
    ''' </summary>
    Private identificacionBienField As String
    
    ''' <summary>
    ''' Because this is a String, a reply without a RefExterna element leaves it Nothing rather than
    ''' an empty string.
    ''' </summary>
    Private refExternaField As String
    
    ''' <summary>
    ''' The line's own outcome, kept next to the error code and description that explain it.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' Stored as a String even though the element is an xs:integer (see the DataType on
    ''' CodigoErrorRegistro). No numeric range applies and comparisons are textual: "7" and "07" are
    ''' different values to this class.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    ''' <summary>
    ''' Line-level CSV, separate from the CSV on the batch class RespuestaComunBajaType; no code
    ''' here links the two.
    ''' </summary>
    Private cSVField As String
    
    ''' <summary>
    ''' When this property is Nothing, XmlSerializer writes no PeriodoLiquidacion element. When the
    ''' element is absent on read, the property stays Nothing, so check it before touching Ejercicio
    ''' or Periodo.
    ''' </summary>
    Public Property PeriodoLiquidacion() As RespuestaBienBajaTypePeriodoLiquidacion
        Get
            Return Me.periodoLiquidacionField
        End Get
        Set
            Me.periodoLiquidacionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The getter and setter pass the reference straight through, so the IDFactura object read from
    ''' a reply is the stored object itself; editing it changes this line.
    ''' </summary>
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set
            Me.identificacionBienField = value
        End Set
    End Property
    
    Public Property RefExterna() As String
        Get
            Return Me.refExternaField
        End Get
        Set
            Me.refExternaField = value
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
    ''' DataType "integer" marks the element as an xs:integer while the .NET value stays a String.
    ''' Values of any length stay representable without overflow, since xs:integer has no upper
    ''' bound.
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
    
    ''' <summary>
    ''' A line read without a CSV element leaves this Nothing, while an empty CSV element reads as
    ''' an empty string. Callers can use this to tell the two cases apart.
    ''' </summary>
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaBienBajaTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Ejercicio is kept as text. Nothing here converts or range-checks it, so arithmetic on it
    ''' needs an explicit parse, and that parse can fail on malformed input.
    ''' </summary>
    Private ejercicioField As String
    
    ''' <summary>
    ''' All four PeriodoLiquidacion classes in this file use TipoPeriodoType. The Periodo value
    ''' itself can be copied directly between them even though the containing classes cannot.
    ''' </summary>
    Private periodoField As TipoPeriodoType
    
    Public Property Ejercicio() As String
        Get
            Return Me.ejercicioField
        End Get
        Set
            Me.ejercicioField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Periodo is reachable only when the PeriodoLiquidacion element exists; otherwise the whole
    ''' container, not just this value, is Nothing.
    ''' </summary>
    Public Property Periodo() As TipoPeriodoType
        Get
            Return Me.periodoField
        End Get
        Set
            Me.periodoField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaRecibidaBajaType
    
    ''' <summary>
    ''' Received-invoice lines use IDFacturaRecibidaNombreBCType, the same identifier class as
    ''' RespuestaRecibidaPagoType, so an identifier object from one can be assigned to the other.
    ''' </summary>
    Private iDFacturaField As IDFacturaRecibidaNombreBCType
    
    Private refExternaField As String
    
    Private estadoRegistroField As EstadoRegistroType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    ''' <summary>
    ''' As on the other line classes, the CSV is stored per line and is left out of the XML when it
    ''' is Nothing.
    ''' </summary>
    Private cSVField As String
    
    Public Property IDFactura() As IDFacturaRecibidaNombreBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property RefExterna() As String
        Get
            Return Me.refExternaField
        End Get
        Set
            Me.refExternaField = value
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
    ''' Same xs:integer-as-String mapping as on the other lines. Changing the property to a numeric
    ''' type would also mean changing the DataType argument, because XmlSerializer accepts only
    ''' certain DataType values for each .NET type.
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
    
    ''' <summary>
    ''' Same Nothing-versus-empty rule as the CSV of the other line classes.
    ''' </summary>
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaExpedidaBajaType
    
    ''' <summary>
    ''' Issued-invoice lines identify the invoice with IDFacturaExpedidaType, the only class in this
    ''' file that uses it.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaType
    
    Private refExternaField As String
    
    Private estadoRegistroField As EstadoRegistroType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    Private cSVField As String
    
    ''' <summary>
    ''' The stored identifier object is shared by reference with whoever set it or read it.
    ''' </summary>
    Public Property IDFactura() As IDFacturaExpedidaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property RefExterna() As String
        Get
            Return Me.refExternaField
        End Get
        Set
            Me.refExternaField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaRecibidaPagoType
    
    ''' <summary>
    ''' This payment line class has no RefExterna or CSV, unlike RespuestaRecibidaBajaType. Code
    ''' that handles lines generically cannot rely on those members existing.
    ''' </summary>
    Private iDFacturaField As IDFacturaRecibidaNombreBCType
    
    Private estadoRegistroField As EstadoRegistroType
    
    ''' <summary>
    ''' A textual xs:integer error code as on the other lines; it is Nothing when the reply omits
    ''' it.
    ''' </summary>
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    ''' <summary>
    ''' Uses the same identifier class as RespuestaRecibidaBajaType, so one helper typed on
    ''' IDFacturaRecibidaNombreBCType can read the invoice identifier from either kind of line.
    ''' </summary>
    Public Property IDFactura() As IDFacturaRecibidaNombreBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The only status on a payment line; this class has no RegistroDuplicado block to check as
    ''' well.
    ''' </summary>
    Public Property EstadoRegistro() As EstadoRegistroType
        Get
            Return Me.estadoRegistroField
        End Get
        Set
            Me.estadoRegistroField = value
        End Set
    End Property
    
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOperacionesSegurosType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaAgenciasViajesType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaIMetalicoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOComunitariasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaBienesInversionType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFEmitidasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasPagosType))>  _
Partial Public Class RespuestaComunBajaType
    
    ''' <summary>
    ''' Batch-level CSV, inherited by every derived RespuestaLR class. XmlSerializer writes
    ''' base-class members before derived ones, so this element comes before the RespuestaLinea
    ''' elements in the output.
    ''' </summary>
    Private cSVField As String
    
    ''' <summary>
    ''' The child elements of DatosPresentacionType and CabeceraAlvirioBaja are qualified with the
    ''' SuministroInformacion.xsd namespace, not RespuestaSuministro.xsd. Children sent under the
    ''' wrong namespace are skipped as unknown, and the matching properties stay Nothing.
    ''' </summary>
    Private datosPresentacionField As DatosPresentacionType
    
    ''' <summary>
    ''' Holds IDVersionAlvirio and Titular. A Nothing value means the reply had no Cabecera element,
    ''' and even when it is present its Titular can still be Nothing.
    ''' </summary>
    Private cabeceraField As CabeceraAlvirioBaja
    
    ''' <summary>
    ''' Batch-level status, stored separately from each line's EstadoRegistro. Nothing in these
    ''' classes derives one from the other, so a batch status says nothing about any single line
    ''' unless each line is read too.
    ''' </summary>
    Private estadoEnvioField As EstadoEnvioType
    
    Public Property CSV() As String
        Get
            Return Me.cSVField
        End Get
        Set
            Me.cSVField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns Nothing whenever the DatosPresentacion element is missing, as well as in the
    ''' namespace case noted on its backing field.
    ''' </summary>
    Public Property DatosPresentacion() As DatosPresentacionType
        Get
            Return Me.datosPresentacionField
        End Get
        Set
            Me.datosPresentacionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the stored header object by reference, so changes made through it show on this
    ''' batch.
    ''' </summary>
    Public Property Cabecera() As CabeceraAlvirioBaja
        Get
            Return Me.cabeceraField
        End Get
        Set
            Me.cabeceraField = value
        End Set
    End Property
    
    Public Property EstadoEnvio() As EstadoEnvioType
        Get
            Return Me.estadoEnvioField
        End Get
        Set
            Me.estadoEnvioField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Partial Public Class DatosPresentacionType
    
    ''' <summary>
    ''' NIFPresentador is stored as received text; no check-digit or length rule is applied here.
    ''' </summary>
    Private nIFPresentadorField As String
    
    ''' <summary>
    ''' Kept as a String rather than a DateTime, so the text passes through unchanged. Any parsing,
    ''' with its choice of format and time zone, is left to the caller.
    ''' </summary>
    Private timestampPresentacionField As String
    
    Public Property NIFPresentador() As String
        Get
            Return Me.nIFPresentadorField
        End Get
        Set
            Me.nIFPresentadorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' An empty TimestampPresentacion element reads as an empty string, not Nothing, so test for
    ''' both before parsing.
    ''' </summary>
    Public Property TimestampPresentacion() As String
        Get
            Return Me.timestampPresentacionField
        End Get
        Set
            Me.timestampPresentacionField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Partial Public Class CabeceraAlvirioBaja
    
    Private iDVersionAlvirioField As VersionAlvirioType
    
    ''' <summary>
    ''' Titular uses PersonaFisicaJuridicaESType, while the line classes use
    ''' PersonaFisicaJuridicaType for Contraparte. The two are separate classes and cannot be
    ''' assigned to each other.
    ''' </summary>
    Private titularField As PersonaFisicaJuridicaESType
    
    Public Property IDVersionAlvirio() As VersionAlvirioType
        Get
            Return Me.iDVersionAlvirioField
        End Get
        Set
            Me.iDVersionAlvirioField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing when the header omits Titular, independently of whether IDVersionAlvirio was
    ''' present.
    ''' </summary>
    Public Property Titular() As PersonaFisicaJuridicaESType
        Get
            Return Me.titularField
        End Get
        Set
            Me.titularField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Partial Public Class PersonaFisicaJuridicaESType
    
    ''' <summary>
    ''' All three members are plain strings, and any that is Nothing is left out of the XML; an
    ''' unset NIFRepresentante simply produces no element.
    ''' </summary>
    Private nombreRazonField As String
    
    Private nIFRepresentanteField As String
    
    ''' <summary>
    ''' The holder's NIF as stored text, with no normalisation of case or spacing, so comparisons
    ''' against it are exact string matches.
    ''' </summary>
    Private nIFField As String
    
    Public Property NombreRazon() As String
        Get
            Return Me.nombreRazonField
        End Get
        Set
            Me.nombreRazonField = value
        End Set
    End Property
    
    Public Property NIFRepresentante() As String
        Get
            Return Me.nIFRepresentanteField
        End Get
        Set
            Me.nIFRepresentanteField = value
        End Set
    End Property
    
    Public Property NIF() As String
        Get
            Return Me.nIFField
        End Get
        Set
            Me.nIFField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaLRBajaOperacionesSegurosType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' Backing array for the repeated line elements. A new instance leaves it Nothing, so code
    ''' building a reply must assign an array first, and readers should check for Nothing before
    ''' looping.
    ''' </summary>
    Private respuestaLineaField() As RespuestaOperacionesSegurosBajaType
    
    ''' <summary>
    ''' XmlElementAttribute on an array property writes each item as a RespuestaLinea element
    ''' directly inside the batch element. Without it, XmlSerializer would wrap the items in a
    ''' container element and name each item after its type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaOperacionesSegurosBajaType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaLRBajaAgenciasViajesType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' Same unwrapped RespuestaLinea layout as the other batch classes; only the array's element
    ''' type differs. The element name alone does not tell the line kinds apart; the batch class
    ''' chosen on read decides how each line is typed.
    ''' </summary>
    Private respuestaLineaField() As RespuestaAgenciasViajesBajaType
    
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaAgenciasViajesBajaType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaLRBajaIMetalicoType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' Lines of this batch are RespuestaMetalicoBajaType items. An array of length zero writes no
    ''' RespuestaLinea elements at all.
    ''' </summary>
    Private respuestaLineaField() As RespuestaMetalicoBajaType
    
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaMetalicoBajaType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaLRBajaOComunitariasType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' The setter replaces the whole array and the getter returns that same array instance, so
    ''' changes to its items are seen by every holder of the batch object.
    ''' </summary>
    Private respuestaLineaField() As RespuestaComunitariaBajaType
    
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaComunitariaBajaType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaLRBajaBienesInversionType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' Lines here are RespuestaBienBajaType, the first class in this file, so each line's
    ''' PeriodoLiquidacion and IdentificacionBien are reached through this array.
    ''' </summary>
    Private respuestaLineaField() As RespuestaBienBajaType
    
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaBienBajaType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaLRBajaFRecibidasType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' Each RespuestaRecibidaBajaType line carries its own IDFactura and RefExterna alongside its
    ''' status.
    ''' </summary>
    Private respuestaLineaField() As RespuestaRecibidaBajaType
    
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaRecibidaBajaType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaLRBajaFEmitidasType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' Each RespuestaExpedidaBajaType line is identified by an IDFacturaExpedidaType.
    ''' </summary>
    Private respuestaLineaField() As RespuestaExpedidaBajaType
    
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaExpedidaBajaType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaLRBajaFRecibidasPagosType
    Inherits RespuestaComunBajaType
    
    ''' <summary>
    ''' These payment lines lack RefExterna and CSV, but the batch still inherits the batch-level
    ''' CSV from RespuestaComunBajaType.
    ''' </summary>
    Private respuestaLineaField() As RespuestaRecibidaPagoType
    
    <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
    Public Property RespuestaLinea() As RespuestaRecibidaPagoType()
        Get
            Return Me.respuestaLineaField
        End Get
        Set
            Me.respuestaLineaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Partial Public Class SuministroInformacionBaja
    
    ''' <summary>
    ''' This class belongs to the SuministroInformacion.xsd namespace and holds only the
    ''' cancellation header. It shares CabeceraAlvirioBaja with the batch replies.
    ''' </summary>
    Private cabeceraField As CabeceraAlvirioBaja
    
    ''' <summary>
    ''' CabeceraAlvirioBaja is a class, so assigning one header object both here and on a reply
    ''' shares it: later edits through either reference show in both.
    ''' </summary>
    Public Property Cabecera() As CabeceraAlvirioBaja
        Get
            Return Me.cabeceraField
        End Get
        Set
            Me.cabeceraField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaOperacionesSegurosType
    
    ''' <summary>
    ''' Another inline-declared period class, the same shape as the others in this file but a
    ''' distinct type.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaOperacionesSegurosTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Contraparte uses PersonaFisicaJuridicaType, not the ES variant used by Titular in the
    ''' header.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Among the three line classes here that carry RegistroDuplicado, only this one has
    ''' ClaveOperacion.
    ''' </summary>
    Private claveOperacionField As ClaveOperacionType
    
    ''' <summary>
    ''' The line's own status, stored beside any status inside RegistroDuplicado and never
    ''' overwritten by it.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    Private cSVField As String
    
    ''' <summary>
    ''' This stays Nothing unless the reply includes a RegistroDuplicado element. Its status is an
    ''' EstadoRegistroALVIRIOType, not the EstadoRegistroType used by the line itself, so values cannot
    ''' be copied between the two without conversion.
    ''' </summary>
    Private registroDuplicadoField As RegistroDuplicadoType
    
    Public Property PeriodoLiquidacion() As RespuestaOperacionesSegurosTypePeriodoLiquidacion
        Get
            Return Me.periodoLiquidacionField
        End Get
        Set
            Me.periodoLiquidacionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing when the reply has no Contraparte element; the line's status fields are still filled
    ''' in that case.
    ''' </summary>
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
    
    ''' <summary>
    ''' Deserialization fills the line's own outcome fields and this block's fields independently,
    ''' so both must be read to see every outcome the reply reports for the line.
    ''' </summary>
    Public Property RegistroDuplicado() As RegistroDuplicadoType
        Get
            Return Me.registroDuplicadoField
        End Get
        Set
            Me.registroDuplicadoField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaOperacionesSegurosTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Ejercicio as text, with the same no-parse behaviour as in the other period classes.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Partial Public Class RegistroDuplicadoType
    
    ''' <summary>
    ''' The three child elements of this class take the SuministroInformacion.xsd namespace from its
    ''' XmlType, even though the RegistroDuplicado element itself sits inside a
    ''' RespuestaSuministro.xsd line.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroALVIRIOType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    Public Property EstadoRegistro() As EstadoRegistroALVIRIOType
        Get
            Return Me.estadoRegistroField
        End Get
        Set
            Me.estadoRegistroField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The same xs:integer-as-String mapping as the line-level error codes, so the two codes can be
    ''' compared as strings without conversion.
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaAgenciasViajesType
    
    ''' <summary>
    ''' An inline-declared period class specific to this line type; copy Ejercicio and Periodo
    ''' member by member to move it elsewhere.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaAgenciasViajesTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Same PersonaFisicaJuridicaType as the other line classes, so a Contraparte object can be
    ''' shared across them.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private estadoRegistroField As EstadoRegistroType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    Private cSVField As String
    
    ''' <summary>
    ''' Same RegistroDuplicadoType block as on RespuestaOperacionesSegurosType; this class differs
    ''' from that one only by having no ClaveOperacion.
    ''' </summary>
    Private registroDuplicadoField As RegistroDuplicadoType
    
    Public Property PeriodoLiquidacion() As RespuestaAgenciasViajesTypePeriodoLiquidacion
        Get
            Return Me.periodoLiquidacionField
        End Get
        Set
            Me.periodoLiquidacionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returned by reference, so edits through the result change this line.
    ''' </summary>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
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
    
    Public Property RegistroDuplicado() As RegistroDuplicadoType
        Get
            Return Me.registroDuplicadoField
        End Get
        Set
            Me.registroDuplicadoField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaAgenciasViajesTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Ejercicio as text, the same as in the other three period classes.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaMetalicoType
    
    ''' <summary>
    ''' A distinct period class, though its members match the other three period classes in this
    ''' file.
    ''' </summary>
    Private periodoLiquidacionField As RespuestaMetalicoTypePeriodoLiquidacion
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private estadoRegistroField As EstadoRegistroType
    
    Private codigoErrorRegistroField As String
    
    Private descripcionErrorRegistroField As String
    
    Private cSVField As String
    
    ''' <summary>
    ''' Nothing unless the reply includes a RegistroDuplicado element for this line.
    ''' </summary>
    Private registroDuplicadoField As RegistroDuplicadoType
    
    Public Property PeriodoLiquidacion() As RespuestaMetalicoTypePeriodoLiquidacion
        Get
            Return Me.periodoLiquidacionField
        End Get
        Set
            Me.periodoLiquidacionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Counterparty for this line, typed as in the other line classes.
    ''' </summary>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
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
    
    Public Property RegistroDuplicado() As RegistroDuplicadoType
        Get
            Return Me.registroDuplicadoField
        End Get
        Set
            Me.registroDuplicadoField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
Partial Public Class RespuestaMetalicoTypePeriodoLiquidacion
    
    ''' <summary>
    ''' Last of the four same-shaped period classes; a change to one of them is not reflected in the
    ''' others.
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
