' Holds one real-estate entry for XmlSerializer, which maps SituacionInmueble and
' ReferenciaCatastral to child elements in that order under the namespace set on XmlType. Each
' accessor only stores or returns its backing field, with no checks.
Namespace alvirioBizkaiaServiceFactRecibidas

    '''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class DatosInmuebleType

        Private situacionInmuebleField As SituacionInmuebleType

        ''' <summary>
        ''' Kept as text, so any assigned string is written unchanged. A null value makes the
        ''' serializer leave the element out.
        ''' </summary>
        Private referenciaCatastralField As String

        '''<remarks/>
        Public Property SituacionInmueble() As SituacionInmuebleType
            Get
                Return Me.situacionInmuebleField
            End Get
            Set
                Me.situacionInmuebleField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ReferenciaCatastral() As String
            Get
                Return Me.referenciaCatastralField
            End Get
            Set
                Me.referenciaCatastralField = value
            End Set
        End Property
    End Class
End Namespace
