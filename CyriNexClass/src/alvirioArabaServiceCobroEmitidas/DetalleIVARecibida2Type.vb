' One detail line holding five text values and serving as the item type of
' DesgloseFacturaRecibidasType.InversionSujetoPasivo. Its members match the first five of
' DetalleIVARecibidaType in name and order, yet the two classes share no base type, so code
' handling both must address each class separately.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioArabaServiceCobroEmitidas
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class DetalleIVARecibida2Type

        ''' <summary>
        ''' Rate, base and quota are independent strings; with base "100.00" and rate "21", a quota
        ''' of "21.00" is stored as given and so is any quota that does not match, since no product
        ''' is computed here.
        ''' </summary>
        Private tipoImpositivoField As String

        Private baseImponibleField As String

        ''' <summary>
        ''' Assigning this value does not update or check the base or the rate; the three fields are
        ''' written exactly as set.
        ''' </summary>
        Private cuotaSoportadaField As String

        Private tipoRecargoEquivalenciaField As String

        ''' <summary>
        ''' Leaving both surcharge values Nothing omits both elements, while the other three values
        ''' of the line are still written.
        ''' </summary>
        Private cuotaRecargoEquivalenciaField As String

        '''<remarks/>
        Public Property TipoImpositivo() As String
            Get
                Return Me.tipoImpositivoField
            End Get
            Set(ByVal value As String)
                Me.tipoImpositivoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property BaseImponible() As String
            Get
                Return Me.baseImponibleField
            End Get
            Set(ByVal value As String)
                Me.baseImponibleField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CuotaSoportada() As String
            Get
                Return Me.cuotaSoportadaField
            End Get
            Set(ByVal value As String)
                Me.cuotaSoportadaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TipoRecargoEquivalencia() As String
            Get
                Return Me.tipoRecargoEquivalenciaField
            End Get
            Set(ByVal value As String)
                Me.tipoRecargoEquivalenciaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CuotaRecargoEquivalencia() As String
            Get
                Return Me.cuotaRecargoEquivalenciaField
            End Get
            Set(ByVal value As String)
                Me.cuotaRecargoEquivalenciaField = value
            End Set
        End Property
    End Class
End Namespace
