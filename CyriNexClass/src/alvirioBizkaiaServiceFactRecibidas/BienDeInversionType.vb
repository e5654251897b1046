' Maps BienDeInversionType in the SuministroInformacion.xsd namespace onto a class with eight text
' members and one nested party object. XmlSerializer writes them as child elements in field
' declaration order. Values such as ProrrataAnualDefinitiva and RegularizacionAnualDeduccion are
' held as strings, so this class neither parses nor rounds them, and the caller must supply text
' already in the form the schema accepts. Members left as Nothing are omitted from the XML.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServiceFactRecibidas
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Public Class BienDeInversionType

        ''' <summary>
        ''' Field declaration order fixes the element order on the wire. Reordering these
        ''' declarations changes the XML that XmlSerializer writes.
        ''' </summary>
        Private identificacionBienField As String

        Private fechaInicioUtilizacionField As String

        ''' <summary>
        ''' Stored as text. Assigning "12.50" writes exactly 12.50, with no numeric conversion and
        ''' no formatting that depends on culture.
        ''' </summary>
        Private prorrataAnualDefinitivaField As String

        Private regularizacionAnualDeduccionField As String

        Private identificacionEntregaField As String

        Private regularizacionDeduccionEfectuadaField As String

        Private refExternaField As String

        Private numRegistroAcuerdoFacturacionField As String

        ''' <summary>
        ''' A reference type, so leaving it Nothing drops the whole EntidadSucedida element rather
        ''' than writing an empty one.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        ''' <remarks/>
        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set
                ' The setters accept any string. An empty string is written as an empty element,
                ' while Nothing omits the element, so the two are not interchangeable.
                Me.identificacionBienField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property FechaInicioUtilizacion() As String
            Get
                Return Me.fechaInicioUtilizacionField
            End Get
            Set
                Me.fechaInicioUtilizacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property ProrrataAnualDefinitiva() As String
            Get
                Return Me.prorrataAnualDefinitivaField
            End Get
            Set
                Me.prorrataAnualDefinitivaField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property RegularizacionAnualDeduccion() As String
            Get
                Return Me.regularizacionAnualDeduccionField
            End Get
            Set
                Me.regularizacionAnualDeduccionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property IdentificacionEntrega() As String
            Get
                Return Me.identificacionEntregaField
            End Get
            Set
                Me.identificacionEntregaField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property RegularizacionDeduccionEfectuada() As String
            Get
                Return Me.regularizacionDeduccionEfectuadaField
            End Get
            Set
                Me.regularizacionDeduccionEfectuadaField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set
                Me.refExternaField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

End Namespace
