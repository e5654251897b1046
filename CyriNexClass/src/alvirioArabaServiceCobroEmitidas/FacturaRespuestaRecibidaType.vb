' Extends FacturaRespuestaType with a tax breakdown, a counterparty, a registration date, a
' deductible quota and payment data. The base class lists this type in its XmlInclude attributes,
' so the serializer can read or write it wherever a FacturaRespuestaType is expected, marking it
' with xsi:type when the declared type is the base. RegistroRespuestaConsultaRecibidasType
' declares its member with this derived type directly.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioArabaServiceCobroEmitidas
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class FacturaRespuestaRecibidaType
        Inherits FacturaRespuestaType

        ''' <summary>
        ''' These elements follow all base-class elements on output, because the serializer writes
        ''' inherited members before those declared here.
        ''' </summary>
        Private desgloseFacturaField As DesgloseFacturaRecibidasType

        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The date and the deductible quota are plain strings, copied verbatim, and not checked
        ''' against the base class's dates or amounts.
        ''' </summary>
        Private fechaRegContableField As String

        Private cuotaDeducibleField As String

        ''' <summary>
        ''' Nothing omits the Pagos element; the property returns the stored object itself, so edits
        ''' through it change this instance.
        ''' </summary>
        Private pagosField As FacturaARType

        '''<remarks/>
        Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
            Get
                Return Me.desgloseFacturaField
            End Get
            Set(ByVal value As DesgloseFacturaRecibidasType)
                Me.desgloseFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaRegContable() As String
            Get
                Return Me.fechaRegContableField
            End Get
            Set(ByVal value As String)
                Me.fechaRegContableField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CuotaDeducible() As String
            Get
                Return Me.cuotaDeducibleField
            End Get
            Set(ByVal value As String)
                Me.cuotaDeducibleField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Pagos() As FacturaARType
            Get
                Return Me.pagosField
            End Get
            Set(ByVal value As FacturaARType)
                Me.pagosField = value
            End Set
        End Property
    End Class
End Namespace
