' Describes an XML complex type that extends FacturaType, plus the anonymous type used for its
' breakdown. Every property only reads or writes its backing field. XmlSerializer fills and reads
' these properties by reflection, writing the inherited elements before the ones declared here.
' Four optional members are paired with Specified flags that decide whether they are emitted. The
' breakdown holds a single object whose runtime type selects the element name.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
Public Class FacturaExpedidaType
    Inherits FacturaType
    
    ''' <summary>
    ''' Serialized as a DatosInmueble wrapper with one DetalleInmueble child per item. When the
    ''' array is Nothing the wrapper is left out, and IsNullable false means items are not written
    ''' with xsi:nil.
    ''' </summary>
    Private datosInmuebleField() As DatosInmuebleType
    
    ''' <summary>
    ''' Plain text: whatever string is stored is written as is, with no number formatting or checks.
    ''' </summary>
    Private importeTransmisionInmueblesSujetoAIVAField As String
    
    ''' <summary>
    ''' Emitted only while EmitidaPorTercerosODestinatarioSpecified is True; on read the serializer
    ''' sets that flag whenever the element was present.
    ''' </summary>
    Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType
    
    ''' <summary>
    ''' Starts False, so assigning the value alone keeps the element out of the XML; callers must
    ''' set both.
    ''' </summary>
    Private emitidaPorTercerosODestinatarioFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same type as the previous field and the same rule: it is written only when its Specified
    ''' flag below is True.
    ''' </summary>
    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField As EmitidaPorTercerosType
    
    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified As Boolean
    
    ''' <summary>
    ''' Also gated by a Specified flag, set through VariosDestinatariosSpecified.
    ''' </summary>
    Private variosDestinatariosField As VariosDestinatariosType
    
    Private variosDestinatariosFieldSpecified As Boolean
    
    ''' <summary>
    ''' Gated by CuponSpecified in the same way.
    ''' </summary>
    Private cuponField As CuponType
    
    Private cuponFieldSpecified As Boolean
    
    ''' <summary>
    ''' Its XML name, FacturaSinIdentifDestinatarioAritculo6.1.d, contains dots that a VB identifier
    ''' cannot hold, so the property's XmlElement attribute maps it. It is also gated by a Specified
    ''' flag.
    ''' </summary>
    Private facturaSinIdentifDestinatarioAritculo61dField As CompletaSinDestinatarioType
    
    Private facturaSinIdentifDestinatarioAritculo61dFieldSpecified As Boolean
    
    ''' <summary>
    ''' Has no Specified flag: the element appears whenever the reference is not Nothing and is
    ''' dropped when it is.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Wrapper whose single Item decides which breakdown element is written inside TipoDesglose.
    ''' </summary>
    Private tipoDesgloseField As FacturaExpedidaTypeTipoDesglose
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("DetalleInmueble", IsNullable:=false)>  _
    Public Property DatosInmueble() As DatosInmuebleType()
        Get
            Return Me.datosInmuebleField
        End Get
        Set
            ' Keeps the caller's array reference, so later edits to that array change what gets
            ' serialized.
            Me.datosInmuebleField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ImporteTransmisionInmueblesSujetoAIVA() As String
        Get
            Return Me.importeTransmisionInmueblesSujetoAIVAField
        End Get
        Set
            Me.importeTransmisionInmueblesSujetoAIVAField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EmitidaPorTercerosODestinatario() As EmitidaPorTercerosType
        Get
            Return Me.emitidaPorTercerosODestinatarioField
        End Get
        Set
            Me.emitidaPorTercerosODestinatarioField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EmitidaPorTercerosODestinatarioSpecified() As Boolean
        Get
            ' XmlIgnore keeps the flag itself out of the XML; the serializer finds it only through
            ' the Specified name suffix.
            Return Me.emitidaPorTercerosODestinatarioFieldSpecified
        End Get
        Set
            Me.emitidaPorTercerosODestinatarioFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas() As EmitidaPorTercerosType
        Get
            Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField
        End Get
        Set
            Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified() As Boolean
        Get
            Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified
        End Get
        Set
            Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property VariosDestinatarios() As VariosDestinatariosType
        Get
            Return Me.variosDestinatariosField
        End Get
        Set
            Me.variosDestinatariosField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VariosDestinatariosSpecified() As Boolean
        Get
            Return Me.variosDestinatariosFieldSpecified
        End Get
        Set
            Me.variosDestinatariosFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Cupon() As CuponType
        Get
            Return Me.cuponField
        End Get
        Set
            Me.cuponField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CuponSpecified() As Boolean
        Get
            Return Me.cuponFieldSpecified
        End Get
        Set
            Me.cuponFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FacturaSinIdentifDestinatarioAritculo6.1.d")>  _
    Public Property FacturaSinIdentifDestinatarioAritculo61d() As CompletaSinDestinatarioType
        Get
            Return Me.facturaSinIdentifDestinatarioAritculo61dField
        End Get
        Set
            Me.facturaSinIdentifDestinatarioAritculo61dField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaSinIdentifDestinatarioAritculo61dSpecified() As Boolean
        Get
            Return Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified
        End Get
        Set
            Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TipoDesglose() As FacturaExpedidaTypeTipoDesglose
        Get
            Return Me.tipoDesgloseField
        End Get
        Set
            Me.tipoDesgloseField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
Public Class FacturaExpedidaTypeTipoDesglose
    
    ''' <summary>
    ''' Typed as Object so it can hold either choice: a TipoSinDesgloseType instance is written as
    ''' DesgloseFactura, and a TipoConDesgloseType instance as DesgloseTipoOperacion.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("DesgloseFactura", GetType(TipoSinDesgloseType)),  _
     System.Xml.Serialization.XmlElementAttribute("DesgloseTipoOperacion", GetType(TipoConDesgloseType))>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' Assigning any other type makes serialization throw, since only those two types are
            ' mapped. On read, the element name decides which of them is created.
            Me.itemField = value
        End Set
    End Property
End Class
End Namespace
