' Carries three correction amounts as strings and is used by
' FacturaRespuestaType.ImporteRectificacion. The accessors only store and return the backing
' fields, so nothing sums, compares or validates the amounts.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioArabaServiceCobroEmitidas
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class DesgloseRectificacionType

        ''' <summary>
        ''' Amounts stay as text, so "100" and "100.00" are each written exactly as assigned and are
        ''' not treated as equal by this class.
        ''' </summary>
        Private baseRectificadaField As String

        Private cuotaRectificadaField As String

        ''' <summary>
        ''' The class does not require any of the three values; each one left Nothing is simply
        ''' omitted while the others are still written.
        ''' </summary>
        Private cuotaRecargoRectificadoField As String

        '''<remarks/>
        Public Property BaseRectificada() As String
            Get
                Return Me.baseRectificadaField
            End Get
            Set(ByVal value As String)
                Me.baseRectificadaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CuotaRectificada() As String
            Get
                Return Me.cuotaRectificadaField
            End Get
            Set(ByVal value As String)
                Me.cuotaRectificadaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CuotaRecargoRectificado() As String
            Get
                Return Me.cuotaRecargoRectificadoField
            End Get
            Set(ByVal value As String)
                Me.cuotaRecargoRectificadoField = value
            End Set
        End Property
    End Class
End Namespace
