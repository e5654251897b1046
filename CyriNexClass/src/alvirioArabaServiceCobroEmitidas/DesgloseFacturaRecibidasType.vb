' Groups two arrays of detail lines, each serialized as a wrapper element named after its property
' and containing one DetalleIVA child per array entry. The two arrays use different line classes,
' DetalleIVARecibida2Type and DetalleIVARecibidaType, so an entry cannot be placed in the other
' array without copying its properties.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioArabaServiceCobroEmitidas
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class DesgloseFacturaRecibidasType

        ''' <summary>
        ''' A Nothing array omits the whole wrapper, an empty array writes an empty wrapper, and
        ''' with IsNullable False any Nothing entry is skipped instead of written as a nil element.
        ''' </summary>
        Private inversionSujetoPasivoField() As DetalleIVARecibida2Type

        Private desgloseIVAField() As DetalleIVARecibidaType

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=False)>
        Public Property InversionSujetoPasivo() As DetalleIVARecibida2Type()
            Get
                Return Me.inversionSujetoPasivoField
            End Get
            Set(ByVal value As DetalleIVARecibida2Type())
                Me.inversionSujetoPasivoField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=False)>
        Public Property DesgloseIVA() As DetalleIVARecibidaType()
            Get
                Return Me.desgloseIVAField
            End Get
            Set(ByVal value As DetalleIVARecibidaType())
                Me.desgloseIVAField = value
            End Set
        End Property
    End Class
End Namespace
