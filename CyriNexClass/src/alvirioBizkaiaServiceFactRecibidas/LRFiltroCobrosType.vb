' Builds a filter in the ConsultaLR.xsd namespace from an invoice identifier plus an optional
' paging key. XmlSerializer decides whether to write the paging key from the paired Specified
' flag.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServiceFactRecibidas
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>  _
    Public Class LRFiltroCobrosType

        Private iDFacturaField As IDFacturaExpedidaBCType

        ''' <summary>
        ''' A Double is never Nothing, so the element is written only when ClavePaginacionSpecified
        ''' is True. For example, ClavePaginacion = 25 with the flag left False sends no paging key
        ''' at all.
        ''' </summary>
        Private clavePaginacionField As Double

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML. On reading, XmlSerializer sets it True when
        ''' the element was present.
        ''' </summary>
        Private clavePaginacionFieldSpecified As Boolean

        '''<remarks/>
        Public Property IDFactura() As IDFacturaExpedidaBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As Double
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ClavePaginacionSpecified() As Boolean
            Get
                Return Me.clavePaginacionFieldSpecified
            End Get
            Set
                Me.clavePaginacionFieldSpecified = value
            End Set
        End Property
    End Class

End Namespace
