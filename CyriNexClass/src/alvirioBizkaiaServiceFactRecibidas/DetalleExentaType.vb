' Describes one exempt line for XmlSerializer. CausaExencion is paired with a Boolean flag that
' decides whether it appears in the XML, while BaseImponible is a string passed through as text.
Namespace alvirioBizkaiaServiceFactRecibidas

    '''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class DetalleExentaType

        Private causaExencionField As CausaExencionType

        ''' <summary>
        ''' XmlSerializer writes CausaExencion only when this is True, and sets it True when the
        ''' element is read. Assigning CausaExencion without also setting this flag therefore leaves
        ''' it out of the output.
        ''' </summary>
        Private causaExencionFieldSpecified As Boolean

        ''' <summary>
        ''' An amount held as a string: no numeric formatting or rounding happens here, so the
        ''' caller supplies the exact text.
        ''' </summary>
        Private baseImponibleField As String

        '''<remarks/>
        Public Property CausaExencion() As CausaExencionType
            Get
                Return Me.causaExencionField
            End Get
            Set
                Me.causaExencionField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CausaExencionSpecified() As Boolean
            Get
                Return Me.causaExencionFieldSpecified
            End Get
            Set
                Me.causaExencionFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property BaseImponible() As String
            Get
                Return Me.baseImponibleField
            End Get
            Set
                Me.baseImponibleField = value
            End Set
        End Property
    End Class
End Namespace
