' Holds eight text values and one nested PersonaFisicaJuridicaUnicaESType record, which
' XmlSerializer maps to and from XML child elements. Each property only reads or writes its own
' backing field, so no value is parsed, checked, trimmed or converted here. Instances are reached
' through RegistroRespuestaConsultaBienesType.DatosBienInversion, where the serializer creates and
' fills them while reading a response.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioArabaServiceCobroEmitidas
    ''' <summary>
    ''' The XmlType namespace qualifies this type's child elements; if it no longer matched the
    ''' incoming XML, the serializer would skip those elements as unknown and every property would
    ''' stay Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class BienDeInversionType

        Private identificacionBienField As String

        ''' <summary>
        ''' The date is kept as text, so whatever string the caller assigns is written unchanged,
        ''' and no date format is enforced or checked here.
        ''' </summary>
        Private fechaInicioUtilizacionField As String

        ''' <summary>
        ''' Percentages and amounts are strings too, so "12.5" goes out exactly as "12.5", with no
        ''' rounding and no culture-specific decimal conversion in either direction.
        ''' </summary>
        Private prorrataAnualDefinitivaField As String

        Private regularizacionAnualDeduccionField As String

        Private identificacionEntregaField As String

        Private regularizacionDeduccionEfectuadaField As String

        Private refExternaField As String

        Private numRegistroAcuerdoFacturacionField As String

        ''' <summary>
        ''' Nothing omits the EntidadSucedida element entirely; any non-null instance writes the
        ''' element with whatever children that object holds.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        '''<remarks/>
        Public Property IdentificacionBien() As String
            Get
                ' A string property left Nothing produces no element at all, while an empty string
                ' produces an empty element, so removing a value means assigning Nothing rather
                ' than "".
                Return Me.identificacionBienField
            End Get
            Set(ByVal value As String)
                Me.identificacionBienField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaInicioUtilizacion() As String
            Get
                Return Me.fechaInicioUtilizacionField
            End Get
            Set(ByVal value As String)
                Me.fechaInicioUtilizacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ProrrataAnualDefinitiva() As String
            Get
                Return Me.prorrataAnualDefinitivaField
            End Get
            Set(ByVal value As String)
                Me.prorrataAnualDefinitivaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RegularizacionAnualDeduccion() As String
            Get
                Return Me.regularizacionAnualDeduccionField
            End Get
            Set(ByVal value As String)
                Me.regularizacionAnualDeduccionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property IdentificacionEntrega() As String
            Get
                Return Me.identificacionEntregaField
            End Get
            Set(ByVal value As String)
                Me.identificacionEntregaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RegularizacionDeduccionEfectuada() As String
            Get
                Return Me.regularizacionDeduccionEfectuadaField
            End Get
            Set(ByVal value As String)
                Me.regularizacionDeduccionEfectuadaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set(ByVal value As String)
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class
End Namespace
