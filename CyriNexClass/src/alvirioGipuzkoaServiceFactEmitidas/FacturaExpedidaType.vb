' Describes one issued invoice for XmlSerializer by extending FacturaType with elements specific
' to the issuing side. These are written after the inherited ones, in the order the properties are
' declared here. Five optional elements are each paired with an XmlIgnore Boolean named after them
' with a Specified suffix. The serializer emits such an element only while its flag is True, and
' sets the flag itself when it reads the element, so code that assigns one of them must also set
' its flag. The remaining members are written whenever they are not Nothing.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactEmitidas
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Public Class FacturaExpedidaType
        Inherits FacturaType

        ''' <summary>
        ''' With no XmlArray attribute, the array is wrapped in a DatosInmueble element with one
        ''' DetalleInmueble child per entry. Nothing omits the wrapper and an empty array writes an
        ''' empty wrapper. IsNullable False means Nothing entries are skipped instead of being
        ''' written with xsi:nil.
        ''' </summary>
        Private datosInmuebleField As DatosInmuebleType()

        ''' <summary>
        ''' The amount is text written exactly as stored, so the caller chooses its format; a
        ''' Decimal turned into text under a culture with a decimal comma would go out as "1500,00"
        ''' rather than "1500.00".
        ''' </summary>
        Private importeTransmisionInmueblesSujetoAIVAField As String

        Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType

        Private emitidaPorTercerosODestinatarioFieldSpecified As Boolean

        ''' <summary>
        ''' Reuses EmitidaPorTercerosType, so the same kind of value can appear under two different
        ''' element names depending on which property holds it.
        ''' </summary>
        Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField As EmitidaPorTercerosType

        Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified As Boolean

        Private variosDestinatariosField As VariosDestinatariosType

        Private variosDestinatariosFieldSpecified As Boolean

        Private cuponField As CuponType

        Private cuponFieldSpecified As Boolean

        ''' <summary>
        ''' Backs the element whose XML name contains dots; the name mapping is set by the attribute
        ''' on FacturaSinIdentifDestinatarioAritculo61d.
        ''' </summary>
        Private facturaSinIdentifDestinatarioAritculo61dField As CompletaSinDestinatarioType

        Private facturaSinIdentifDestinatarioAritculo61dFieldSpecified As Boolean

        ''' <summary>
        ''' Has no Specified flag, so any non-Nothing counterparty is always written.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Holds only the wrapper object; the breakdown itself is carried by the wrapper's Item.
        ''' </summary>
        Private tipoDesgloseField As FacturaExpedidaTypeTipoDesglose

        '<summary>
        'DatosInmueble
        '</summary>
        <XmlArrayItem("DetalleInmueble", IsNullable:=False)>
        Public Property DatosInmueble As DatosInmuebleType()
            Get
                Return Me.datosInmuebleField
            End Get
            Set
                Me.datosInmuebleField = value
            End Set
        End Property

        '<summary>
        'ImporteTransmisionInmueblesSujetoAIVA
        '</summary>
        Public Property ImporteTransmisionInmueblesSujetoAIVA As String
            Get
                Return Me.importeTransmisionInmueblesSujetoAIVAField
            End Get
            Set
                Me.importeTransmisionInmueblesSujetoAIVAField = value
            End Set
        End Property

        '<summary>
        'EmitidaPorTercerosODestinatario
        '</summary>
        Public Property EmitidaPorTercerosODestinatario As EmitidaPorTercerosType
            Get
                Return Me.emitidaPorTercerosODestinatarioField
            End Get
            Set
                Me.emitidaPorTercerosODestinatarioField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML while XmlSerializer still finds it by name. If
        ''' EmitidaPorTercerosODestinatario is set and this is False, no element is produced; a read
        ''' that finds the element sets this to True.
        ''' </summary>
        <XmlIgnore>
        Public Property EmitidaPorTercerosODestinatarioSpecified As Boolean
            Get
                Return Me.emitidaPorTercerosODestinatarioFieldSpecified
            End Get
            Set
                Me.emitidaPorTercerosODestinatarioFieldSpecified = value
            End Set
        End Property

        '<summary>
        'FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas
        '</summary>
        Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas As EmitidaPorTercerosType
            Get
                Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField
            End Get
            Set
                Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField = value
            End Set
        End Property

        ''' <summary>
        ''' Same gating for the gas-market element; assigning the value without setting this to True
        ''' leaves the element out.
        ''' </summary>
        <XmlIgnore>
        Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified As Boolean
            Get
                Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified
            End Get
            Set
                Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified = value
            End Set
        End Property

        '<summary>
        'VariosDestinatarios
        '</summary>
        Public Property VariosDestinatarios As VariosDestinatariosType
            Get
                Return Me.variosDestinatariosField
            End Get
            Set
                Me.variosDestinatariosField = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer pairs the flag with VariosDestinatarios purely by the Specified suffix,
        ''' so renaming either property silently breaks the pairing.
        ''' </summary>
        <XmlIgnore>
        Public Property VariosDestinatariosSpecified As Boolean
            Get
                Return Me.variosDestinatariosFieldSpecified
            End Get
            Set
                Me.variosDestinatariosFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Cupon is written only when CuponSpecified is True, even if a CuponType is assigned.
        ''' </summary>
        Public Property Cupon As CuponType
            Get
                Return Me.cuponField
            End Get
            Set
                Me.cuponField = value
            End Set
        End Property

        <XmlIgnore>
        Public Property CuponSpecified As Boolean
            Get
                Return Me.cuponFieldSpecified
            End Get
            Set
                Me.cuponFieldSpecified = value
            End Set
        End Property

        '<summary>
        'FacturaSinIdentifDestinatarioAritculo61d
        '</summary>
        <XmlElement("FacturaSinIdentifDestinatarioAritculo6.1.d")>
        Public Property FacturaSinIdentifDestinatarioAritculo61d As CompletaSinDestinatarioType
            Get
                ' The XmlElement name contains dots, which a VB identifier cannot, so it differs
                ' from the property name. The spelling Aritculo must stay as is for incoming
                ' elements to match.
                Return Me.facturaSinIdentifDestinatarioAritculo61dField
            End Get
            Set
                Me.facturaSinIdentifDestinatarioAritculo61dField = value
            End Set
        End Property

        <XmlIgnore>
        Public Property FacturaSinIdentifDestinatarioAritculo61dSpecified As Boolean
            Get
                Return Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified
            End Get
            Set
                Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified = value
            End Set
        End Property

        '<summary>
        'Contraparte
        '</summary>
        Public Property Contraparte As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '<summary>
        'TipoDesglose
        '</summary>
        Public Property TipoDesglose As FacturaExpedidaTypeTipoDesglose
            Get
                ' Returns the wrapper; both TipoDesglose and TipoDesglose.Item must be set for a
                ' breakdown to be written.
                Return Me.tipoDesgloseField
            End Get
            Set
                Me.tipoDesgloseField = value
            End Set
        End Property
    End Class
End Namespace
