' Splits a services breakdown into Exenta, an array of DetalleExentaType written as DetalleExenta
' items under an Exenta wrapper, and NoExenta. TipoSinDesglosePrestacionType holds it as Sujeta.
Namespace alvirioBizkaiaServiceFactRecibidas

    '''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class SujetaPrestacionType

        ''' <summary>
        ''' A null array omits the Exenta wrapper, while an empty array still writes it with no
        ''' children.
        ''' </summary>
        Private exentaField() As DetalleExentaType

        ''' <summary>
        ''' Typed SujetaPrestacionTypeNoExenta, which is distinct from the SujetaTypeNoExenta used
        ''' by SujetaType.
        ''' </summary>
        Private noExentaField As SujetaPrestacionTypeNoExenta

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleExenta", IsNullable:=false)>  _
        Public Property Exenta() As DetalleExentaType()
            Get
                Return Me.exentaField
            End Get
            Set
                Me.exentaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NoExenta() As SujetaPrestacionTypeNoExenta
            Get
                Return Me.noExentaField
            End Get
            Set
                Me.noExentaField = value
            End Set
        End Property
    End Class
End Namespace
