Imports Xunit
Imports CyriNexClass.Aeat
Imports CyriNexClass.Facturas

''' <summary>
''' Com_Envio with a travel agency's operation (AEAT): sent and accepted, then cancelled with the
''' part its editor's Comunicaciones grid adds; the cancellation's answer reaches that part.
''' </summary>
<Collection("Database")>
Public Class AgenciaViajesTests
    Implements IDisposable

    Private Const IdEmpresa As Integer = 910926
    Private ReadOnly oData As BrisaNex.BrisaNex = Database.NewData()
    Private ReadOnly aKey() As SqlClient.SqlParameter = {Database.P("@acy", IdEmpresa)}

    Public Sub New()
        Dispose()
        EmpresaDeEnvios.Crea(oData, IdEmpresa, "Empresa de viajes")
    End Sub

    ' Com_Envio: what is pending of the company is loaded and sent, as BtEnviar does.
    Private Function Envia() As ETAeat.EnviarAgenciaViajesParams
        Dim oComm As New ETAeat(Database.NewData(), IdEmpresa, IntPtr.Zero)
        Dim cAviso As String = String.Empty
        AddHandler oComm.E_Message, Sub(cMsg As String, nTipo As EventLogEntryType) If nTipo = EventLogEntryType.Error Then cAviso &= cMsg
        For Each pInfo In GetType(ETAeat.PreparaDatos).GetProperties
            pInfo.SetValue(oComm.P_PreparaDatos, True, Nothing)
        Next
        oComm.CargaAgenciaViajesPendientes(IdEmpresa)
        Dim oEnvio = oComm.M_EnviarAgenciaViajes(IdEmpresa)
        Assert.Equal(String.Empty, cAviso)
        Return oEnvio
    End Function

    ''' <summary>
    ''' The cancellation is accepted: its Inv_Comm part gets answer 1 and the send's id (the
    ''' Sys_Comm row with its CSV), the record is no longer pending and nothing is left to send.
    ''' </summary>
    <Fact>
    Public Sub Baja_AgenciaViajesAceptada_LlegaASuParte()
        ' A counterpart of this run only: the agency keeps what earlier runs left.
        Dim nDni = New Random().Next(10000000, 99999999)
        Dim cNif = nDni.ToString & "TRWAGMYFPDXBNJZSQVHLCKE"(nDni Mod 23)
        ' Inv_AgenciaViajesEdi: a new operation, saved with its part of alta.
        Dim oEdit = Database.NewData()
        oEdit.M_DBCreate("Inv_AgenciaViajes")
        Dim oRow As DataRow = oEdit.M_DBAppend("Inv_AgenciaViajes", True)
        For Each oPar In {("iav_acy_id", CObj(IdEmpresa)), ("iav_year", 2024), ("iav_recnif", cNif), ("iav_recnom", "Cliente"), ("iav_ge1_re", 64), ("iav_factot", 7000D)}
            oRow(oPar.Item1) = oPar.Item2
        Next
        Assert.Equal(String.Empty, New AgenciaViajes(oEdit, oRow).M_Save())
        Assert.True(oEdit.M_DBSave(""), oEdit.P_ErrorDescription)
        Dim nId = CInt(oRow("iav_id"))
        Assert.Equal("Correcto", Envia().lstAgenciaViajes.Find(Function(v) v.iav_id = nId).aeatEstado)

        ' Its editor, reopened: Nuevo parte de anulación, saved.
        Dim oBaja = Database.NewData()
        Dim oViaje As New AgenciaViajes(oBaja, oBaja.M_DBCreate("Inv_AgenciaViajes", nId).Rows.Find(nId))
        Assert.True(oViaje.M_NuevoParteBaja())
        Assert.True(oBaja.M_DBSave(""), oBaja.P_ErrorDescription)
        Dim cCsv As String = Envia().DatosEnvioBaja.Csv
        Assert.False(String.IsNullOrEmpty(cCsv))

        Dim aParte = oData.M_DBSQLExecReader("select ifm_01001r, scm_csv, iav_pencom from Inv_Comm inner join Sys_Comm on ifm_scm_id = scm_id inner join Inv_AgenciaViajes on ifm_ifx_id = iav_id where ifm_id = @id", {Database.P("@id", oViaje.P_IfmId)})
        Assert.Equal({"1", cCsv, "0"}, aParte.Select(Function(o) CStr(o)))
        Assert.Empty(Envia().lstAgenciaViajes)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        oData.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id in (select iav_id from Inv_AgenciaViajes where iav_acy_id = @acy)", aKey)
        oData.M_DBSQLWrite("delete from Inv_AgenciaViajes where iav_acy_id = @acy", aKey)
        EmpresaDeEnvios.Borra(oData, IdEmpresa)
    End Sub

End Class
