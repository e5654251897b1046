' Defines the data passed into and out of tax-agency exchanges, and sets up the private Comm
' helper that carries them out. Callers fill a Params-derived object with the holder, certificate
' and a PreparaDatos set of flags. Each operation's XML request, response, Csv and error are kept
' in its own DatosEnvio. Queries use ConsultarParams, which holds both the inputs and the error
' and response XML on one object. Comm takes the shared BrisaNex data object, switches the process
' to TLS 1.2 and calls CargaCache before any other use.
Imports System.Data.SqlClient
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml.Serialization
Imports BrisaNex
Imports LumenWorks.Framework.IO.Csv
Imports CyriNexClass.SysTipos

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable


    ''' <summary>
    ''' Outcome of one submission: the XML sent, the XML received, the Csv and any error code and
    ''' description, all kept together for a single operation.
    ''' </summary>
    Public Class DatosEnvio
        Public Property XmlRequest As String
        Public Property XmlResponse As String
        Public Property Csv As String
        Public Property errCode As String
        Public Property errDescription As String
    End Class

    ''' <summary>
    ''' Thirty independent flags, one for each pairing of ten record kinds with alta, modif and
    ''' baja, so any mix of kinds and operations can be selected at once.
    ''' </summary>
    Public Class PreparaDatos
        Public Property FacturasEmitidasAlta As Boolean
        Public Property FacturasEmitidasModif As Boolean
        Public Property FacturasEmitidasBaja As Boolean
        Public Property FacturasRecibidasAlta As Boolean
        Public Property FacturasRecibidasModif As Boolean
        Public Property FacturasRecibidasBaja As Boolean

        Public Property CobrosMetalicoAlta As Boolean
        Public Property CobrosMetalicoModif As Boolean
        Public Property CobrosMetalicoBaja As Boolean
        Public Property CobrosFacturasEmitidasAlta As Boolean
        Public Property CobrosFacturasEmitidasModif As Boolean
        Public Property CobrosFacturasEmitidasBaja As Boolean
        Public Property PagosFacturasRecibidasAlta As Boolean
        Public Property PagosFacturasRecibidasModif As Boolean
        Public Property PagosFacturasRecibidasBaja As Boolean
        Public Property BienesInversionAlta As Boolean
        Public Property BienesInversionModif As Boolean
        Public Property BienesInversionBaja As Boolean

        Public Property SegurosAlta As Boolean
        Public Property SegurosModif As Boolean
        Public Property SegurosBaja As Boolean
        Public Property OpIntracomAlta As Boolean
        Public Property OpIntracomModif As Boolean
        Public Property OpIntracomBaja As Boolean
        Public Property ViajesAlta As Boolean
        Public Property ViajesModif As Boolean
        Public Property ViajesBaja As Boolean
        Public Property InmueblesAlta As Boolean
        Public Property InmueblesModif As Boolean
        Public Property InmueblesBaja As Boolean
    End Class

    ''' <summary>
    ''' Must be subclassed. It holds three separate DatosEnvio so the results of alta, modif and
    ''' baja never overwrite one another within a single run.
    ''' </summary>
    Public MustInherit Class Params

        Public Property acy_id As Integer
        Public Property TitularNif As String
        Public Property TitularNombre As String

        Public Property DeclaracionAnual As Boolean

        Public Property cert As X509Certificate2

        Public Property DatosEnvioAlta As DatosEnvio
        Public Property DatosEnvioModif As DatosEnvio
        Public Property DatosEnvioBaja As DatosEnvio

        Public Property P_PreparaDatos As PreparaDatos
    End Class

    ''' <summary>
    ''' Also must be subclassed. The error fields and XmlResponse sit beside the inputs, so a single
    ''' instance holds both the query and its outcome.
    ''' </summary>
    Public MustInherit Class ConsultarParams
        Public Property acy_id As Integer
        Public Property TitularNif As String
        Public Property TitularNombre As String
        Public Property Ejercicio As Integer
        Public Property Periodo As Short
        Public Property cert As X509Certificate2

        Public Property errCode As String
        Public Property errDescription As String
        Public Property XmlResponse As String

    End Class

    Partial Private Class Comm

        ''' <summary>
        ''' Defaults to Aeat unless the caller assigns another agency.
        ''' </summary>
        Public Property P_AgenciaTributaria As AgenciaTributaria = AgenciaTributaria.Aeat

        Private P_alvirioTimeOut As Integer = 60000

        ''' <summary>
        ''' As a .NET standard numeric format, F2 renders 1234.5 as 1234.50, using the current
        ''' culture's decimal separator and no group separators.
        ''' </summary>
        Private Const alvirioDecimals As String = "F2"

        Private Const K_MaxFacturas As Integer = 10000

        Private Const valZero As Byte = 0

        Private Const strInsertSysComm As String = "Insert into Sys_Comm " &
                        "(scm_id, scm_acy_id, scm_002001, scm_reques, scm_respon, scm_csv, scm_syu_cr, scm_dat_cr) values " &
                        "(@loid, @loacyid, @lo2001, @lorequest, @loresponse, @locsv, @losyuid, getdate())"

        Private P_SysTipoAib As SysTipoAib
        Private P_SysTipoDec As SysTipoDec
        Private P_SysTipoDesg As SysTipoDesg
        Private P_SysTipoDoc As SysTipoDoc
        Private P_SysTipoEmit As SysTipoEmit
        Private P_SysTipoReci As SysTipoReci
        Private P_SysTipoInm As SysTipoInm
        Private P_SysTipoNoSuj As SysTipoNoSuj
        Private P_SysTipoOp As SysTipoOp
        Private P_SysTipoOpRe As SysTipoOpRe
        Private P_SysTipoRec As SysTipoRec
        Private P_SysTipoServ As SysTipoServ
        Private P_SysTipoExen As SysTipoExen


        ''' <summary>
        ''' Progress templates whose {0} takes a page number; for example,
        ''' String.Format(ConsultandoInmuebles, 3) gives "Consultado Inmuebles... (Página 3)".
        ''' </summary>
        Private Const ConsultandoAgenciaViajes As String = "Consultado agencias de viajes... (Página {0})"
        Private Const ConsultandoBienesInversions As String = "Consultado bienes de inversión... (Página {0})"
        Private Const ConsultandoCobrosEmitidas As String = "Consultado cobros facturas emitidas... (Página {0})"
        Private Const ConsultandoCobrosMetalicos As String = "Consultado cobros metalico... (Página {0})"
        Private Const ConsultandoFacturasEmitidas As String = "Consultado facturas emitidas... (Página {0})"
        Private Const ConsultandoFacturasRecibidas As String = "Consultado facturas recibidas... (Página {0})"
        Private Const ConsultandoInmuebles As String = "Consultado Inmuebles... (Página {0})"
        Private Const ConsultandoOpIntracom As String = "Consultado Op. intracomunitarias... (Página {0})"
        Private Const ConsultandoPagosRecibidas As String = "Consultado Pagos facturas recibidas... (Página {0})"
        Private Const ConsultandoOpSeguros As String = "Consultado Op Seguros... (Página {0})"

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            Me.P_Data = oData

            ' This setting is process-wide and replaces the whole enabled set, so only TLS 1.2 is
            ' offered on later ServicePointManager connections anywhere in the application.
            System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            ' Runs last, after P_Data is assigned and the protocol is set, so the data object is
            ' already in place when this call runs.
            Me.CargaCache()
        End Sub
    End Class
End Class
End Namespace
