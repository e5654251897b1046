Option Strict On
Option Explicit On

Namespace alvirioArabaServiceFactRecibidas

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class DepositoType

        Private depositarioField As PersonaFisicaJuridicaType

        Private direccionAlmacenField As String

        '''<remarks/>
        Public Property Depositario() As PersonaFisicaJuridicaType
            Get
                Return Me.depositarioField
            End Get
            Set
                Me.depositarioField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DireccionAlmacen() As String
            Get
                Return Me.direccionAlmacenField
            End Get
            Set
                Me.direccionAlmacenField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RespuestaVentaBienesConsignaType", Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaVentaBienesConsignaType1

        Private claveDeclaranteField As TipoClaveDeclaranteType

        Private tipoOperacionField As TipoOperacionType

        Private contraparteField As PersonaFisicaJuridicaType

        Private sustitutoDestinatarioInicialField As PersonaFisicaJuridicaType

        Private depositoField As DepositoType

        Private operacionIntracomunitariaField As VentaBienesConsignaType

        '''<remarks/>
        Public Property ClaveDeclarante() As TipoClaveDeclaranteType
            Get
                Return Me.claveDeclaranteField
            End Get
            Set
                Me.claveDeclaranteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TipoOperacion() As TipoOperacionType
            Get
                Return Me.tipoOperacionField
            End Get
            Set
                Me.tipoOperacionField = value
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
        Public Property SustitutoDestinatarioInicial() As PersonaFisicaJuridicaType
            Get
                Return Me.sustitutoDestinatarioInicialField
            End Get
            Set
                Me.sustitutoDestinatarioInicialField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Deposito() As DepositoType
            Get
                Return Me.depositoField
            End Get
            Set
                Me.depositoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property OperacionIntracomunitaria() As VentaBienesConsignaType
            Get
                Return Me.operacionIntracomunitariaField
            End Get
            Set
                Me.operacionIntracomunitariaField = value
            End Set
        End Property
    End Class

End Namespace
