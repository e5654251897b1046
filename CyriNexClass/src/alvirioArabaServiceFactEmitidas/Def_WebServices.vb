' Declares two XML-bound types used in queries: a filter that selects one issued invoice and can
' carry a numeric pagination key, and the header that every query object carries. Neither type
' holds logic. XmlSerializer reads and writes them through their public properties. The namespace
' set on each type decides which schema namespace its own child elements are written in.
Imports ET_System.XML_Functions
Imports LumenWorks.Framework.IO.Csv
Imports ET_System
Imports System.Math
Imports CyriNexClass.VelmevexClass
Imports BrisaNex
Imports ET_System.Web_Services_Client_Base
Imports ET_System.File_Class_Base
Namespace alvirioArabaServiceFactEmitidas

    ''' <summary>
    ''' The members of this filter are written in the ConsultaLR namespace. The children of the
    ''' nested IDFactura element are written in the SuministroInformacion namespace, because that is
    ''' the namespace declared on IDFacturaExpedidaBCType.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRFiltroCobrosType

        Private iDFacturaField As IDFacturaExpedidaBCType
        ''' <summary>
        ''' A Double can never be Nothing, so its default of 0 could not be told apart from a real
        ''' key. The Specified flag below is what tells them apart.
        ''' </summary>
        Private clavePaginacionField As Double
        Private clavePaginacionFieldSpecified As Boolean

        Public Property IDFactura() As IDFacturaExpedidaBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaExpedidaBCType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property ClavePaginacion() As Double
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As Double)
                Me.clavePaginacionField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer pairs this flag with ClavePaginacion by name. While the flag is False, no
        ''' ClavePaginacion element is written, whatever its value. For example, ClavePaginacion =
        ''' 25 with the flag False sends no key.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ClavePaginacionSpecified() As Boolean
            Get
                Return Me.clavePaginacionFieldSpecified
            End Get
            Set(value As Boolean)
                Me.clavePaginacionFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Header carried as Cabecera by every ConsultaInformacion subclass. IDVersionAlvirio is written
    ''' before Titular, following property order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class CabeceraConsultaAlvirio

        Private iDVersionAlvirioField As VersionAlvirioType
        Private titularField As PersonaFisicaJuridicaUnicaESType

        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                Return Me.iDVersionAlvirioField
            End Get
            Set(value As VersionAlvirioType)
                Me.iDVersionAlvirioField = value
            End Set
        End Property

        Public Property Titular() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.titularField
            End Get
            Set(value As PersonaFisicaJuridicaUnicaESType)
                Me.titularField = value
            End Set
        End Property
    End Class
End Namespace
