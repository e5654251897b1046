Namespace alvirioBizkaiaServiceFactRecibidas
    ''' <summary>
    ''' One record of a capital-goods query answer. Each property stays Nothing when its element is
    ''' missing from the response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class RegistroRespuestaConsultaBienesType

        ''' <summary>
        ''' Private backing store for IDFactura: XmlSerializer reads and writes the public
        ''' properties, not these private fields.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        Private datosBienInversionField As BienDeInversionType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' This record uses EstadoFactura2Type, matching the intra-community record, not
        ''' EstadoFacturaType.
        ''' </summary>
        Private estadoFacturaField As EstadoFactura2Type

        '''<remarks/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                ' Stores the value without any check, and assigning Nothing makes XmlSerializer
                ' leave the IDFactura element out when it writes.
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DatosBienInversion() As BienDeInversionType
            Get
                Return Me.datosBienInversionField
            End Get
            Set
                ' The element is named DatosBienInversion because no XmlElementAttribute renames
                ' it, so renaming this property changes the XML it matches.
                Me.datosBienInversionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                ' The setter accepts Nothing as well as a value, and like the others it keeps no
                ' history of earlier assignments.
                Me.datosPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoFactura() As EstadoFactura2Type
            Get
                Return Me.estadoFacturaField
            End Get
            Set
                ' The estado is stored as given, with no cross-check against IDFactura or
                ' DatosPresentacion, so the record can hold any combination of the four values.
                Me.estadoFacturaField = value
            End Set
        End Property
    End Class

End Namespace
