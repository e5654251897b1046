' Represents one detailed record of a query response and ties the other types together. IDFactura
' identifies the invoice and issuer, PeriodoLiquidacion gives Ejercicio and Periodo,
' DatosFacturaInformadaProveedor carries the invoice detail with its TipoDesglose breakdown,
' Proveedor names the party and EstadoFactura gives the EstadoCuadre state. XmlSerializer handles
' these five elements in property declaration order, so reordering the properties changes the
' expected XML.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Web.Services.Protocols

Namespace alvirioBizkaiaServiceFactRecibidas
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>
Partial Public Class RegistroRespuestaConsultaFactInformadasProveedorType

    Private iDFacturaField As IDFacturaImputacionType

    ''' <summary>
    ''' Its class is an anonymous schema type, so this element's content has no XML type name of its
    ''' own.
    ''' </summary>
    Private periodoLiquidacionField As RegistroRespuestaConsultaFactInformadasProveedorTypePeriodoLiquidacion

    ''' <summary>
    ''' Typed as the derived class, so the serializer writes the FacturaRespuestaType members
    ''' together with the extra ones defined there.
    ''' </summary>
    Private datosFacturaInformadaProveedorField As FacturaRespuestaInformadaProveedorType

    Private proveedorField As PersonaFisicaJuridicaUnicaESType

    ''' <summary>
    ''' None of these five members has a Specified flag. A null value omits its element on write and
    ''' stays null when the element is absent on read.
    ''' </summary>
    Private estadoFacturaField As EstadoFacturaImputacionType

    '''<remarks/>
    Public Property IDFactura() As IDFacturaImputacionType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property

    '''<remarks/>
    Public Property PeriodoLiquidacion() As RegistroRespuestaConsultaFactInformadasProveedorTypePeriodoLiquidacion
        Get
            Return Me.periodoLiquidacionField
        End Get
        Set
            Me.periodoLiquidacionField = value
        End Set
    End Property

    '''<remarks/>
    Public Property DatosFacturaInformadaProveedor() As FacturaRespuestaInformadaProveedorType
        Get
            Return Me.datosFacturaInformadaProveedorField
        End Get
        Set
            Me.datosFacturaInformadaProveedorField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Proveedor() As PersonaFisicaJuridicaUnicaESType
        Get
            Return Me.proveedorField
        End Get
        Set
            Me.proveedorField = value
        End Set
    End Property

    '''<remarks/>
    Public Property EstadoFactura() As EstadoFacturaImputacionType
        Get
            Return Me.estadoFacturaField
        End Get
        Set
            Me.estadoFacturaField = value
        End Set
    End Property
End Class


End Namespace
