' Holds two amounts as strings, ImportePorArticulos7_14_Otros and ImporteTAIReglasLocalizacion,
' each mapped by XmlSerializer to a child element of the same name. TipoSinDesgloseType and
' TipoSinDesglosePrestacionType both reference this class for NoSujeta.
Namespace alvirioBizkaiaServiceFactRecibidas

    '''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class NoSujetaType

        ''' <summary>
        ''' The amounts are not summed or validated. A null string drops the element, while an empty
        ''' string writes an empty one.
        ''' </summary>
        Private importePorArticulos7_14_OtrosField As String

        Private importeTAIReglasLocalizacionField As String

        '''<remarks/>
        Public Property ImportePorArticulos7_14_Otros() As String
            Get
                Return Me.importePorArticulos7_14_OtrosField
            End Get
            Set
                Me.importePorArticulos7_14_OtrosField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ImporteTAIReglasLocalizacion() As String
            Get
                Return Me.importeTAIReglasLocalizacionField
            End Get
            Set
                Me.importeTAIReglasLocalizacionField = value
            End Set
        End Property
    End Class
End Namespace
