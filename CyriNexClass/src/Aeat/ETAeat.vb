' Holds, for this part of the ETAeat class, the fixed service addresses for each tax jurisdiction
' and operation kind, the SQL text that finds records still waiting to be sent, and the object's
' construction. Every endpoint is a Produccion/Pruebas pair, so callers choose one of two hosts
' for each jurisdiction and operation kind. All pending-record queries return only an id column
' under the same three conditions, and each needs a @loacyid parameter bound before it runs. The
' constructor stores the shared data object first and then builds the Comm helper and a
' PreparaDatos instance, so both exist once New returns.
Imports System.Data.SqlClient

Namespace Aeat
    Partial Public Class ETAeat
        Implements IDisposable

#Region "Declaraciones"

        ''' <summary>
        ''' Within each jurisdiction, the Produccion and Pruebas values of a pair differ only in
        ''' host and keep the same path, so changing environment means choosing the other constant
        ''' of the pair, never editing a path.
        ''' </summary>
        Public Const EndpointAeatFacturasEmitidasProduccion As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"
        Public Const EndpointAeatFacturasEmitidasPruebas As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"

        Public Const EndpointAeatFacturasRecibidasProduccion As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"
        Public Const EndpointAeatFacturasRecibidasPruebas As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"

        ''' <summary>
        ''' Cobros for issued invoices use the fe path segment, like FacturasEmitidas, while the
        ''' Pagos pair below uses fr, like FacturasRecibidas; the segment follows the invoice side,
        ''' not whether money comes in or goes out.
        ''' </summary>
        Public Const EndpointAeatCobrosEmitidasProduccion As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"
        Public Const EndpointAeatCobrosEmitidasPruebas As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"

        Public Const EndpointAeatPagosRecibidasProduccion As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"
        Public Const EndpointAeatPagosRecibidasPruebas As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"

        Public Const EndpointAeatOpIntracomProduccion As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"
        Public Const EndpointAeatOpIntracomPruebas As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"

        Public Const EndpointAeatMetalicoProduccion As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointAeatMetalicoPruebas As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

        Public Const EndpointAeatBienesInmProduccion As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"
        Public Const EndpointAeatBienesInmPruebas As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"

        ''' <summary>
        ''' Seguros and Viajes hold the same address as the Metalico pair, so these three operation
        ''' kinds reach one service; changing only one of the three constants would send that kind
        ''' elsewhere.
        ''' </summary>
        Public Const EndpointAeatSegurosProduccion As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointAeatSegurosPruebas As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

        Public Const EndpointAeatViajesProduccion As String = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointAeatViajesPruebas As String = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

        ''' <summary>
        ''' Navarra has one proxy address per environment rather than one per operation kind, so
        ''' every operation for this jurisdiction goes to the same handler.
        ''' </summary>
        Public Const EndpointNavarraProxyProduccion As String = "https://siihacienda.navarra.es/ALVIRIO_PRODUCCION.proxy/AlvirioMensajesXsdHandlet.ashx"
        Public Const EndpointNavarraProxyPruebas As String = "https://siihacienda.navarra.es/ALVIRIO_PRUEBAS.proxy/AlvirioMensajesXsdHandlet.ashx"

        ''' <summary>
        ''' Gipuzkoa, Bizkaia and Araba each repeat the AEAT set: one Produccion/Pruebas pair for
        ''' each of the nine operation kinds, in the same order, with Seguros and Viajes again
        ''' sharing the Metalico address.
        ''' </summary>
        Public Const EndpointGuipuzkoaFacturasEmitidasProduccion As String = "https://alvirio.egoitza.gipuzkoa.eus/JBS/HACI/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"
        Public Const EndpointGuipuzkoaFacturasEmitidasPruebas As String = "https://prep9.gipuzkoa.eus/JBS/HACI/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"

        Public Const EndpointGuipuzkoaFacturasRecibidasProduccion As String = "https://alvirio.egoitza.gipuzkoa.eus/JBS/HACI/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"
        Public Const EndpointGuipuzkoaFacturasRecibidasPruebas As String = "https://prep9.gipuzkoa.eus/JBS/HACI/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"

        Public Const EndpointGuipuzkoaCobrosEmitidasProduccion As String = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"
        Public Const EndpointGuipuzkoaCobrosEmitidasPruebas As String = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"

        Public Const EndpointGuipuzkoaPagosRecibidasProduccion As String = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"
        Public Const EndpointGuipuzkoaPagosRecibidasPruebas As String = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"

        Public Const EndpointGuipuzkoaOpIntracomProduccion As String = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"
        Public Const EndpointGuipuzkoaOpIntracomPruebas As String = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"

        Public Const EndpointGuipuzkoaMetalicoProduccion As String = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointGuipuzkoaMetalicoPruebas As String = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

        Public Const EndpointGuipuzkoaBienesInmProduccion As String = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"
        Public Const EndpointGuipuzkoaBienesInmPruebas As String = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"

        Public Const EndpointGuipuzkoaSegurosProduccion As String = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointGuipuzkoaSegurosPruebas As String = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

        Public Const EndpointGuipuzkoaViajesProduccion As String = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointGuipuzkoaViajesPruebas As String = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

        Public Const EndpointBizkaiaFacturasEmitidasProduccion As String = "https://apps.bizkaia.eus/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"
        Public Const EndpointBizkaiaFacturasEmitidasPruebas As String = "https://pruapps.bizkaia.eus/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"

        Public Const EndpointBizkaiaFacturasRecibidasProduccion As String = "https://apps.bizkaia.eus/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"
        Public Const EndpointBizkaiaFacturasRecibidasPruebas As String = "https://pruapps.bizkaia.eus/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"

        Public Const EndpointBizkaiaCobrosEmitidasProduccion As String = "https://apps.bizkaia.eus/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"
        Public Const EndpointBizkaiaCobrosEmitidasPruebas As String = "https://pruapps.bizkaia.eus/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"

        Public Const EndpointBizkaiaPagosRecibidasProduccion As String = "https://apps.bizkaia.eus/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"
        Public Const EndpointBizkaiaPagosRecibidasPruebas As String = "https://pruapps.bizkaia.eus/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"

        Public Const EndpointBizkaiaOpIntracomProduccion As String = "https://apps.bizkaia.eus/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"
        Public Const EndpointBizkaiaOpIntracomPruebas As String = "https://pruapps.bizkaia.eus/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"

        Public Const EndpointBizkaiaMetalicoProduccion As String = "https://apps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointBizkaiaMetalicoPruebas As String = "https://pruapps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

        Public Const EndpointBizkaiaBienesInmProduccion As String = "https://apps.bizkaia.eus/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"
        Public Const EndpointBizkaiaBienesInmPruebas As String = "https://pruapps.bizkaia.eus/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"

        Public Const EndpointBizkaiaSegurosProduccion As String = "https://apps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointBizkaiaSegurosPruebas As String = "https://pruapps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

        Public Const EndpointBizkaiaViajesProduccion As String = "https://apps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointBizkaiaViajesPruebas As String = "https://pruapps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

        Public Const EndpointArabaFacturasEmitidasProduccion As String = "https://alvirio.Araba.eus/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"
        Public Const EndpointArabaFacturasEmitidasPruebas As String = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"

        Public Const EndpointArabaFacturasRecibidasProduccion As String = "https://alvirio.Araba.eus/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"
        Public Const EndpointArabaFacturasRecibidasPruebas As String = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"

        Public Const EndpointArabaCobrosEmitidasProduccion As String = "https://alvirio.Araba.eus/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"
        Public Const EndpointArabaCobrosEmitidasPruebas As String = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"

        Public Const EndpointArabaPagosRecibidasProduccion As String = "https://alvirio.Araba.eus/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"
        Public Const EndpointArabaPagosRecibidasPruebas As String = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"

        Public Const EndpointArabaOpIntracomProduccion As String = "https://alvirio.Araba.eus/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"
        Public Const EndpointArabaOpIntracomPruebas As String = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"

        Public Const EndpointArabaMetalicoProduccion As String = "https://alvirio.Araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointArabaMetalicoPruebas As String = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

        Public Const EndpointArabaBienesInmProduccion As String = "https://alvirio.Araba.eus/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"
        Public Const EndpointArabaBienesInmPruebas As String = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"

        Public Const EndpointArabaSegurosProduccion As String = "https://alvirio.Araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointArabaSegurosPruebas As String = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

        Public Const EndpointArabaViajesProduccion As String = "https://alvirio.Araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
        Public Const EndpointArabaViajesPruebas As String = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"

#End Region
#Region "Operaciones AgenciaViajes Emitidas"

        Private Const SqlSelectAgenciaViajesPendientes As String = "Select iav_id from Inv_AgenciaViajes where iav_pencom = 1 and iav_errfor = 0 and iav_acy_id = @loacyid"

#End Region
#Region "Operaciones BienInversion"

        ''' <summary>
        ''' Same three filters as the other pending queries, written in a different order; the
        ''' results are the same, since the conditions are joined only by AND.
        ''' </summary>
        Private Const SqlSelectBienesInversionPendientes As String = "Select ibi_id from Inv_BienInversion where ibi_acy_id = @loacyid and ibi_pencom = 1 and ibi_errfor = 0"

#End Region
#Region "Operaciones CobroEmitida"

        Private Const SqlSelectCobrosFacturasEmitidasPendientes As String = "Select ice_id from Inv_CobroEmitida Inner join Inv_Emitida on ice_ife_id = ife_id where ice_pencom = 1 and ice_errfor = 0 and ife_acy_id = @loacyid"

#End Region
#Region "Operaciones CobroMetalico"

        Private Const SqlSelectCobrosMetalicoPendientes As String = "Select icm_id from Inv_CobroMetalico where icm_pencom = 1 and icm_errfor = 0 and icm_acy_id = @loacyid"

#End Region
#Region "Operaciones Emitidas"

        Private Const SqlSelectFacturasEmitidasPendientes As String = "Select ife_id from Inv_Emitida where ife_pencom = 1 and ife_errfor = 0 and ife_acy_id = @loacyid"

#End Region
#Region "Operaciones Recibidas"

        Private Const SqlSelectFacturasRecibidasPendientes As String = "Select ifr_id from Inv_Recibida where ifr_pencom = 1 and ifr_errfor = 0 and ifr_acy_id = @loacyid"

#End Region
#Region "Operaciones Inmuebles"

        Private Const SqlSelectInmueblesPendientes As String = "Select imb_id from Inv_Inmueble where imb_pencom = 1 and imb_errfor = 0 and imb_acy_id = @loacyid"

#End Region
#Region "Operaciones OpIntracom"

        ''' <summary>
        ''' Only iop_id comes back, so any details for each pending operation have to be read with a
        ''' separate lookup by id.
        ''' </summary>
        Private Const SqlSelectOpIntracomPendientes As String = "Select iop_id from Inv_OpIntracom where iop_acy_id = @loacyid and iop_pencom = 1 and iop_errfor = 0"

#End Region
#Region "Operaciones PagoRecibida"

        Private Const SqlSelectPagosFacturasRecibidasPendientes As String = "Select icr_id from Inv_PagoRecibida Inner join Inv_Recibida on icr_ifr_id = ifr_id where icr_pencom = 1 and icr_errfor = 0 and ifr_acy_id = @loacyid"

#End Region
#Region "Operaciones OpSeguro"

        Private Const SqlSelectOpSegurosPendientes As String = "Select ios_id from Inv_OpSeguro where ios_pencom = 1 and ios_errfor = 0 and ios_acy_id = @loacyid"

#End Region

        ''' <summary>
        ''' Data object received from the constructor; assigning it copies the reference, so this
        ''' class and the Comm helper built from it work on the same instance as the caller.
        ''' </summary>
        Private P_Data As BrisaNex.BrisaNex

        Public Property P_Cancel() As Boolean

        ''' <summary>
        ''' Declared WithEvents so any handler in ETAeat marked Handles oAeatComm.&lt;event&gt; is
        ''' attached when the constructor assigns this field, and detached if the field is ever set
        ''' to another Comm or Nothing.
        ''' </summary>
        Private WithEvents oAeatComm As ETAeat.Comm

        ''' <summary>
        ''' IntPtr is a value type, so this field keeps the value passed at construction; later
        ''' changes the caller makes to its own variable through the ByRef parameter are not seen
        ''' here.
        ''' </summary>
        Private WndPtr As IntPtr

        ''' <summary>
        ''' Created in the constructor but publicly settable, so a caller may replace it after
        ''' construction; code reading it must not assume it is the instance made in New.
        ''' </summary>
        Public Property P_PreparaDatos As PreparaDatos

        ''' <summary>
        ''' Starts False for every new instance; part of the state the class keeps for its
        ''' IDisposable implementation.
        ''' </summary>
        Private disposedValue As Boolean

#Region "Eventos"

        ''' <summary>
        ''' Reports a text message plus an EventLogEntryType value (such as Information, Warning or
        ''' Error) so listeners can route or filter messages by severity without parsing the text.
        ''' </summary>
        Public Event E_Message(ByVal cMessage As String, ByVal MessageType As EventLogEntryType)

#End Region

        Public Sub New(ByRef oData As BrisaNex.BrisaNex, ByVal acy_id As Integer, ByRef oWndPtr As IntPtr)
            ' este mentodo es el punto de entarda para crear el objeto

            P_Data = oData

            WndPtr = oWndPtr
            ' Must come after P_Data is assigned: Comm is built from P_Data, and if the two lines
            ' were swapped it would receive Nothing instead of the caller's data object.
            oAeatComm = New Comm(P_Data)
            ' Built last and independent of the data object; each ETAeat instance starts with its
            ' own PreparaDatos.
            P_PreparaDatos = New PreparaDatos
        End Sub

    End Class
End Namespace
