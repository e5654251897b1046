' Declares the parameter objects for the tax agency submission code as classes nested in ETAeat.
' The record kinds come in pairs: the Consultar classes derive from ConsultarParams and the Enviar
' classes derive from Params, and each class adds one List of its record type. The caller fills
' that list before handing the object on. The file also declares a message delegate inside the
' nested Comm class and the enum that selects the target agency.
Imports BrisaNex
Imports ET_System
Imports System.Security.Cryptography.X509Certificates
Imports CyriNexClass.Facturas

Namespace Aeat
Partial Public Class ETAeat : Implements IDisposable
    Partial Private Class Comm

#Region " Locals "

        ''' <summary>
        ''' Any handler bound to this delegate gets the message text plus an EventLogEntryType, so
        ''' it can pass both straight to an event log entry.
        ''' </summary>
        Public Delegate Sub E_MessageEventHandler(cMessage As String, MessageType As EventLogEntryType)

#End Region

    End Class


    ''' <summary>
    ''' The list is declared with no initializer, so it starts as Nothing until the caller assigns
    ''' one; the same holds for every list property in this file.
    ''' </summary>
    Public Class ConsultarAgenciaViajesParams : Inherits ConsultarParams

        Public Property lstAgenciaViajes As List(Of AgenciaViajes)


    End Class

    Public Class EnviarAgenciaViajesParams : Inherits Params

        Public Property lstAgenciaViajes As List(Of AgenciaViajes)


    End Class

    Public Class ConsultarBienesInversionParams : Inherits ConsultarParams

        Public Property lstBienesInversion As List(Of BienInversion)


    End Class
    Public Class EnviarBienesInversionParams : Inherits Params

        Public Property lstBienesInversion As List(Of BienInversion)


    End Class

    Public Class ConsultarCobrosEmitidasParams : Inherits ConsultarParams

        Public Property lstCobrosEmitidas As List(Of CobroEmitida)


    End Class

    Public Class EnviarCobrosEmitidasParams : Inherits Params

        Public Property lstCobrosEmitidas As List(Of CobroEmitida)


    End Class
    Public Class ConsultarCobrosMetalicoParams : Inherits ConsultarParams

        Public Property lstCobrosMetalico As List(Of CobroMetalico)


    End Class

    Public Class EnviarCobrosMetalicoParams : Inherits Params

        Public Property lstCobrosMetalico As List(Of CobroMetalico)


    End Class
    Public Class ConsultarFacturasEmitidasParams : Inherits ConsultarParams

        Public Property lstFacturasEmitidas As List(Of Emitida)


    End Class
    ''' <summary>
    ''' Both send classes for issued and received invoices name their list lstFacturas, not
    ''' lstFacturasEmitidas or lstFacturasRecibidas as the query classes do.
    ''' </summary>
    Public Class EnviarFacturasEmitidasParams : Inherits Params

        Public Property lstFacturas As List(Of Emitida)


    End Class
    Public Class EnviarFacturasRecibidasParams : Inherits Params

        Public Property lstFacturas As List(Of Recibida)


    End Class
    Public Class ConsultarFacturasRecibidasParams : Inherits ConsultarParams

        Public Property lstFacturasRecibidas As List(Of Recibida)


    End Class
    Public Class EnviarInmueblesParams : Inherits Params

        ''' <summary>
        ''' This list holds Inmueble records but is still named lstFacturas, while the matching
        ''' query class uses lstInmuebles.
        ''' </summary>
        Public Property lstFacturas As List(Of Inmueble)


    End Class
    Public Class ConsultarInmueblesParams : Inherits ConsultarParams

        Public Property lstInmuebles As List(Of Inmueble)


    End Class

    Public Class ConsultarOpIntracomParams : Inherits ConsultarParams

        Public Property lstOpIntracom As List(Of OpIntracomunitaria)


    End Class
    Public Class EnviarOpIntracomParams : Inherits Params

        Public Property lstOpIntracom As List(Of OpIntracomunitaria)


    End Class

    Public Class ConsultarPagosRecibidasParams : Inherits ConsultarParams

        Public Property lstPagosRecibidas As List(Of PagoRecibida)


    End Class

    Public Class EnviarPagosRecibidasParams : Inherits Params

        Public Property lstPagosRecibidas As List(Of PagoRecibida)


    End Class

    Public Class ConsultarOpSeguroParams : Inherits ConsultarParams

        Public Property lstOpSeguro As List(Of OpSeguro)


    End Class

    Public Class EnviarOpSeguroParams : Inherits Params

        Public Property lstOpSeguro As List(Of OpSeguro)


    End Class

    ''' <summary>
    ''' Agencia a la que se envía; GetModoEnvioComunicaciones la toma de Sys_CommCfg.scc_agenci.
    ''' </summary>
    Public Enum AgenciaTributaria
        ''' <summary>
        ''' No values are given, so the members number from 0 to 4; a field never assigned stays 0,
        ''' which is Aeat.
        ''' </summary>
        Aeat
        Navarra
        Araba
        Bizkaia
        Gipuzkoa
    End Enum

End Class
End Namespace
