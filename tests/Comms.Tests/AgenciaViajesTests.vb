Imports Xunit
Imports CyriNexClass.Aeat
Imports CyriNexClass.Facturas

''' <summary>
''' Com_Envio with a travel agency's operation and an insurance one, on each agency: sent and
''' accepted, then cancelled with the part its editor's Comunicaciones grid adds; the
''' cancellation's answer reaches that part.
''' </summary>
<Collection("Database")>
Public Class AgenciaViajesTests
    Implements IDisposable

    Private Const IdEmpresa As Integer = 910926
    Private ReadOnly oData As BrisaNex.BrisaNex = Database.NewData()
    Private ReadOnly aKey() As SqlClient.SqlParameter = {Database.P("@acy", IdEmpresa)}

    Public Sub New()
        Dispose()
    End Sub

    ' Com_Envio: what is pending of the company is loaded and sent, as BtEnviar does.
    Private Function Envia(Of T)(fEnviar As Func(Of ETAeat, T)) As T
        Return EmpresaDeEnvios.Envia(IdEmpresa, Function(oComm)
                                                    oComm.CargaAgenciaViajesPendientes(IdEmpresa)
                                                    oComm.CargaOpSeguroPendientes(IdEmpresa)
                                                    Return fEnviar(oComm)
                                                End Function)
    End Function

    ' Inv_AgenciaViajesEdi, Inv_OpSeguroEdi: a new operation with a counterpart of this run only
    ' (the agency keeps what earlier runs left), saved with its part of alta.
    Private Function Nueva(cTabla As String, cPre As String, fRegistro As Func(Of BrisaNex.BrisaNex, DataRow, InvRegistro), ParamArray aCampos() As (String, Object)) As Integer
        Dim nDni = New Random().Next(10000000, 99999999)
        Dim oEdit = Database.NewData()
        oEdit.M_DBCreate(cTabla)
        Dim oRow As DataRow = oEdit.M_DBAppend(cTabla, True)
        For Each oPar In aCampos.Concat({(cPre & "acy_id", CObj(IdEmpresa)), (cPre & "year", 2024), (cPre & "recnif", nDni.ToString & "TRWAGMYFPDXBNJZSQVHLCKE"(nDni Mod 23)),
                                         (cPre & "recnom", "Cliente"), (cPre & "ge1_re", 64), (cPre & "factot", 7000D)})
            oRow(oPar.Item1) = oPar.Item2
        Next
        Assert.Equal(String.Empty, fRegistro(oEdit, oRow).M_Save())
        Assert.True(oEdit.M_DBSave(""), oEdit.P_ErrorDescription)
        Return CInt(oRow(cPre & "id"))
    End Function

    ' Its editor, reopened: Nuevo parte de anulación, saved.
    Private Function Baja(cTabla As String, nId As Integer, fRegistro As Func(Of BrisaNex.BrisaNex, DataRow, InvRegistro)) As Integer
        Dim oBaja = Database.NewData()
        Dim oRegistro = fRegistro(oBaja, oBaja.M_DBCreate(cTabla, nId).Rows.Find(nId))
        Assert.True(oRegistro.M_NuevoParteBaja())
        Assert.True(oBaja.M_DBSave(""), oBaja.P_ErrorDescription)
        Return oRegistro.P_IfmId
    End Function

    ''' <summary>
    ''' The cancellations are accepted: their Inv_Comm parts get answer 1 and the send's id (the
    ''' Sys_Comm row with its CSV), the records are no longer pending and nothing is left to send.
    ''' </summary>
    <Theory, InlineData(1), InlineData(3), InlineData(4), InlineData(5)>
    Public Sub Baja_ViajesYSegurosAceptadas_LleganASusPartes(nAgencia As Integer)
        EmpresaDeEnvios.Crea(oData, IdEmpresa, "Empresa de viajes", nAgencia)
        Dim fViaje As Func(Of BrisaNex.BrisaNex, DataRow, InvRegistro) = Function(oEdit, oRow) New AgenciaViajes(oEdit, oRow)
        Dim fSeguro As Func(Of BrisaNex.BrisaNex, DataRow, InvRegistro) = Function(oEdit, oRow) New OpSeguro(oEdit, oRow)
        Dim nViaje = Nueva("Inv_AgenciaViajes", "iav_", fViaje)
        Dim nSeguro = Nueva("Inv_OpSeguro", "ios_", fSeguro, ("ios_stu_id", 2))
        Assert.Equal("Correcto", Envia(Function(o) o.M_EnviarAgenciaViajes(IdEmpresa)).lstAgenciaViajes.Find(Function(v) v.iav_id = nViaje).aeatEstado)
        Assert.Equal("Correcto", Envia(Function(o) o.M_EnviarOpSeguro(IdEmpresa)).lstOpSeguro.Find(Function(v) v.ios_id = nSeguro).aeatEstado)

        Dim nParteViaje = Baja("Inv_AgenciaViajes", nViaje, fViaje)
        Dim nParteSeguro = Baja("Inv_OpSeguro", nSeguro, fSeguro)
        Dim cCsvViaje As String = Envia(Function(o) o.M_EnviarAgenciaViajes(IdEmpresa)).DatosEnvioBaja.Csv
        Dim cCsvSeguro As String = Envia(Function(o) o.M_EnviarOpSeguro(IdEmpresa)).DatosEnvioBaja.Csv
        Assert.False(String.IsNullOrEmpty(cCsvViaje) OrElse String.IsNullOrEmpty(cCsvSeguro))

        Dim aViaje = oData.M_DBSQLExecReader("select ifm_01001r, scm_csv, iav_pencom from Inv_Comm inner join Sys_Comm on ifm_scm_id = scm_id inner join Inv_AgenciaViajes on ifm_ifx_id = iav_id where ifm_id = @id", {Database.P("@id", nParteViaje)})
        Assert.Equal({"1", cCsvViaje, "0"}, aViaje.Select(Function(o) CStr(o)))
        Dim aSeguro = oData.M_DBSQLExecReader("select ifm_01001r, scm_csv, ios_pencom from Inv_Comm inner join Sys_Comm on ifm_scm_id = scm_id inner join Inv_OpSeguro on ifm_ifx_id = ios_id where ifm_id = @id", {Database.P("@id", nParteSeguro)})
        Assert.Equal({"1", cCsvSeguro, "0"}, aSeguro.Select(Function(o) CStr(o)))
        Assert.Empty(Envia(Function(o) o.M_EnviarAgenciaViajes(IdEmpresa)).lstAgenciaViajes)
        Assert.Empty(Envia(Function(o) o.M_EnviarOpSeguro(IdEmpresa)).lstOpSeguro)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        oData.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id in (select iav_id from Inv_AgenciaViajes where iav_acy_id = @acy) or ifm_ifx_id in (select ios_id from Inv_OpSeguro where ios_acy_id = @acy)", aKey)
        oData.M_DBSQLWrite("delete from Inv_AgenciaViajes where iav_acy_id = @acy", aKey)
        oData.M_DBSQLWrite("delete from Inv_OpSeguro where ios_acy_id = @acy", aKey)
        EmpresaDeEnvios.Borra(oData, IdEmpresa)
    End Sub

End Class
