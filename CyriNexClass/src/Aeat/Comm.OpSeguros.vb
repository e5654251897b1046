' Sends and queries insurance operations by routing each request to the handler for the tax agency
' held in P_AgenciaTributaria, with Aeat and Navarra sharing the same handlers. On sending, items
' not yet loaded are loaded first, then split by status into new, modified and cancelled lists.
' Each list goes to the matching handler in that order, and only when it has items and its
' P_PreparaDatos flag is set. Querying passes the whole parameter object straight to the agency's
' handler.
Option Explicit On
Imports System.Web.Services

Namespace Aeat
Partial Public Class ETAeat


    Implements IDisposable

    Partial Private Class Comm
        ''' <summary>
        ''' oParam is ByRef and is passed on to the handlers along with its matching DatosEnvio
        ''' block (Alta, Modif or Baja), so results they store on it reach the caller.
        ''' </summary>
        Public Sub M_EnviarOpSeguro(ByRef oParam As ETAeat.EnviarOpSeguroParams)
            ' . Marcar status de lo que se va a enviar
            Dim oSeg As Facturas.OpSeguro
            ' Loading runs before the FindAll filters below, so each item is classified by the
            ' P_StatusComm it has after M_Load.
            For Each oSeg In oParam.lstOpSeguro
                If oSeg.P_IfmId = 0 Then
                    oSeg.M_Load()
                End If
            Next
            Dim oLstSegAlta As List(Of Facturas.OpSeguro)   '' Clases que van a ser enviadas de alta
            Dim oLstSegMod As List(Of Facturas.OpSeguro)   '' Clases que van a ser enviadas de modificación
            Dim oLstSegBaja As List(Of Facturas.OpSeguro)   '' Clases que van a ser enviadas de baja
            ' FindAll builds new lists, and items whose status is none of the three are never
            ' sent. For example, three items with statuses Alta, Baja and something else give one
            ' new, zero modified and one cancelled item.
            oLstSegAlta = oParam.lstOpSeguro.FindAll(Function(x) x.P_StatusComm = Facturas.OpSeguro.Status.Alta)
            oLstSegMod = oParam.lstOpSeguro.FindAll(Function(x) x.P_StatusComm = Facturas.OpSeguro.Status.Modif)
            oLstSegBaja = oParam.lstOpSeguro.FindAll(Function(x) x.P_StatusComm = Facturas.OpSeguro.Status.Baja)
            ' An agency value with no Case here sends nothing and raises no error.
            Select Case P_AgenciaTributaria
                Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                    ' Both conditions must hold. For example, two Modif items with SegurosModif
                    ' False are skipped even though the list is not empty.
                    If oLstSegAlta.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosAlta Then
                        ' The same routine serves new and modified items, and the last argument
                        ' tells them apart: 0 for new, 1 for modified.
                        AeatEnviarOpSeguroAltaModif(oParam, oParam.DatosEnvioAlta, oLstSegAlta, 0)
                    End If
                    If oLstSegMod.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosModif Then
                        AeatEnviarOpSeguroAltaModif(oParam, oParam.DatosEnvioModif, oLstSegMod, 1)
                    End If
                    If oLstSegBaja.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosBaja Then
                        AeatEnviarOpSeguroBaja(oParam, oParam.DatosEnvioBaja, oLstSegBaja)
                    End If
                Case AgenciaTributaria.Gipuzkoa
                    If oLstSegAlta.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosAlta Then
                        GipuzkoaEnviarOpSeguroAltaModif(oParam, oParam.DatosEnvioAlta, oLstSegAlta, 0)
                    End If
                    If oLstSegMod.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosModif Then
                        GipuzkoaEnviarOpSeguroAltaModif(oParam, oParam.DatosEnvioModif, oLstSegMod, 1)
                    End If
                    If oLstSegBaja.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosBaja Then
                        GipuzkoaEnviarOpSeguroBaja(oParam, oParam.DatosEnvioBaja, oLstSegBaja)
                    End If
                Case AgenciaTributaria.Bizkaia
                    If oLstSegAlta.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosAlta Then
                        BizkaiaEnviarOpSeguroAltaModif(oParam, oParam.DatosEnvioAlta, oLstSegAlta, 0)
                    End If
                    If oLstSegMod.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosModif Then
                        BizkaiaEnviarOpSeguroAltaModif(oParam, oParam.DatosEnvioModif, oLstSegMod, 1)
                    End If
                    If oLstSegBaja.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosBaja Then
                        BizkaiaEnviarOpSeguroBaja(oParam, oParam.DatosEnvioBaja, oLstSegBaja)
                    End If
                Case AgenciaTributaria.Araba
                    If oLstSegAlta.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosAlta Then
                        ArabaEnviarOpSeguroAltaModif(oParam, oParam.DatosEnvioAlta, oLstSegAlta, 0)
                    End If
                    If oLstSegMod.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosModif Then
                        ArabaEnviarOpSeguroAltaModif(oParam, oParam.DatosEnvioModif, oLstSegMod, 1)
                    End If
                    If oLstSegBaja.Count > 0 AndAlso oParam.P_PreparaDatos.SegurosBaja Then
                        ArabaEnviarOpSeguroBaja(oParam, oParam.DatosEnvioBaja, oLstSegBaja)
                    End If
            End Select
        End Sub

        ''' <summary>
        ''' Consultar contra el ALVIRIO las operaciones de seguros
        ''' </summary>
        ''' <param name="oParam"></param>
        Public Sub M_ConsultarOpSeguro(ByRef oParam As ETAeat.ConsultarOpSeguroParams)
            ' Agencies outside these cases fall through, so no query is made.
            Select Case P_AgenciaTributaria
                Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                    AeatConsultarOpSeguro(oParam)
                Case AgenciaTributaria.Gipuzkoa
                    GipuzkoaConsultarOpSeguro(oParam)
                Case AgenciaTributaria.Bizkaia
                    BizkaiaConsultarOpSeguro(oParam)
                Case AgenciaTributaria.Araba
                    ArabaConsultarOpSeguro(oParam)
            End Select
        End Sub

        ''' <summary>
        ''' A Const declared without an access modifier is Private, so only Comm's own members,
        ''' including those in its other partial parts, can use it.
        ''' </summary>
        Const K_UmbralMacroDato As Decimal = 100000000
    End Class

End Class
End Namespace
