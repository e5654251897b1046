Imports System.xml.serialization
Imports BrisaNex.ALVIRIO_LROIM_AR
Imports BrisaNex.ALVIRIO_LROIM_AR.Documento
Imports BrisaNex.ALVIRIO_LROIM_AR.Documento.CabeceraRespuesta
Imports BrisaNex.ALVIRIO_LROIM_AR.Documento.ConsultaALVIRIO
Imports BrisaNex.ALVIRIO_LROIM_AR.Documento.FacturasAgrupadas
Imports BrisaNex.ALVIRIO_LROIM_AR.Documento.FacturasInformadasAgrupadas
Imports BrisaNex.ALVIRIO_LROIM_AR.Documento.FacturasInformadas
Imports BrisaNex.ALVIRIO_LROIM_AR.Documento.Facturas

Imports CyriNexClass.alvirioArabaServiceFactRecibidasSOAPRef

Namespace alvirioArabaServiceFactRecibidas
    Partial Class RegistroAlvirioImputacion
    End Class
    Partial Class LRFiltroFactInformadasAgrupadasProveedorType
        Inherits RegistroAlvirioImputacion

    End Class
    Partial Class LRFiltroFactInformadasProveedorType
        Inherits RegistroAlvirioImputacion

    End Class
    Partial Class LRFiltroFactInformadasAgrupadasClienteType
        Inherits RegistroAlvirioImputacion
    End Class
    Partial Class LRFiltroFactInformadasClienteType
        Inherits RegistroAlvirioImputacion
    End Class

    Partial Class ConsultaInformacionProveedor
    End Class

    Partial Class RespuestaConsultaLRFacturasAgrupadasProveedorType
        Inherits ConsultaInformacionProveedor
    End Class

    Partial Class RegistroRespuestaConsultaType
    End Class
    Partial Class RegistroRespuestaConsultaFacturasType
        Inherits RegistroRespuestaConsultaType
    End Class
    Partial Class RespuestaConsultaLRFacturasProveedorType
        Inherits ConsultaInformacionProveedor
    End Class

    Partial Class RespuestaConsultaLRFactInformadasAgrupadasProveedorType
        Inherits RespuestaConsultaLRFacturasAgrupadasProveedorType

    End Class

    Partial Class RespuestaConsultaLRFactInformadasProveedorType
        Inherits RespuestaConsultaLRFacturasProveedorType
    End Class

    Partial Class ConsultaLRFactInformadasAgrupadasProveedorType
        Inherits ConsultaInformacionProveedor
    End Class

    Partial Class ConsultaLRFactInformadasProveedorType
        Inherits ConsultaInformacionProveedor
    End Class

End Namespace
