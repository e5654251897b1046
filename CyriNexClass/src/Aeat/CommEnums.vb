Namespace Aeat

    ''' <summary>
    ''' Códigos de detalle de un envío de operaciones intracomunitarias (P_DBId de
    ''' Com_EnvioOpIntracomunitarias, como 600/60-62 en cobros en metálico): todas, altas,
    ''' modificaciones y bajas.
    ''' </summary>
    Public Enum ECommDB
        AEATAltaLowCost = 500
        AEATAlta = 50
        AEATModif = 51
        AEATBaja = 52
    End Enum

    ''' <summary>Estado de comunicación del registro (P_StatusComm) de cada operación.</summary>
    Public Enum ECommDBBno2 As Byte
        AltaOK = Facturas.InvRegistro.valPendienteAlta
        ModifOK = Facturas.InvRegistro.valPendienteModif
        BajaOK = Facturas.InvRegistro.valPendienteBaja
    End Enum

End Namespace

Namespace EnumClass

    Public Class Comm

        ''' <summary>
        ''' Estado de comunicación del registro (P_StatusComm): Source, aún sin cargar; Simulate,
        ''' Update y Delete, pendiente de alta, modificación y baja.
        ''' </summary>
        Public Enum StatusComm As Byte
            Source = 0
            Simulate = Facturas.InvRegistro.valPendienteAlta
            Update = Facturas.InvRegistro.valPendienteModif
            Delete = Facturas.InvRegistro.valPendienteBaja
        End Enum

    End Class

End Namespace
