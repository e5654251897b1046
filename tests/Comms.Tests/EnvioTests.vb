Imports Xunit
Imports CyriNexClass.Aeat
Imports CyriNexClass.Facturas

''' <summary>
''' Com_Envio and Com_Consultar: the pending issued invoices of a company are loaded, sent to the
''' agency its communications setup names (the local stand-in, scripts/standins.sh) with the
''' certificate of its record (scripts/cert.sh), and the answers written back; then queried.
''' </summary>
<Collection("Database")>
Public Class EnvioTests
    Implements IDisposable

    Private Const IdEmpresa As Integer = 910901
    Private ReadOnly oData As BrisaNex.BrisaNex = Database.NewData()
    Private ReadOnly aKey() As SqlClient.SqlParameter = {Database.P("@acy", IdEmpresa)}

    Public Sub New()
        Dispose()
        EmpresaDeEnvios.Crea(oData, IdEmpresa, "Empresa de envios")
    End Sub

    ' Com_Envio: what is pending of the company is loaded and sent, as BtEnviar does.
    Private Function Envia(Optional nAltas As Integer = 2) As ETAeat
        Return EmpresaDeEnvios.Envia(IdEmpresa, Function(oComm)
                                                    oComm.CargaFacturasEmitidasPendientes(IdEmpresa)
                                                    Assert.Equal(nAltas, oComm.P_FacturasEmitidasAltas)
                                                    Assert.NotNull(oComm.M_EnviarFacturasEmitidas(IdEmpresa))
                                                    Return oComm
                                                End Function)
    End Function

    ''' <summary>
    ''' Two issued invoices, the second with an issuer NIF whose control character is wrong: the
    ''' agency accepts the first with the send's CSV and rejects the second (1104); both answers
    ''' are written to Inv_Comm and the invoices (the rejected one stays pending, with errors). The
    ''' first is an F4 summary invoice, sent with the end of its range.
    ''' </summary>
    <Theory>
    <InlineData(1)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(5)>
    Public Sub Envio_EmitidasAceptadaYRechazada_GuardaLasRespuestas(nAgencia As Integer)
        Assert.True(oData.M_DBSQLWrite("update Sys_CommCfg set scc_agenci = @agencia where scc_acy_id = @acy", {Database.P("@agencia", nAgencia), Database.P("@acy", IdEmpresa)}))
        Dim cSerie = "E" & Guid.NewGuid.ToString("N").Substring(0, 10)
        Dim nBuena = EmpresaDeEnvios.Emitida(IdEmpresa, cSerie & "-1", New Date(2024, 3, 1), "A00000000", 9, cSerie & "-9")
        Dim nMala = EmpresaDeEnvios.Emitida(IdEmpresa, cSerie & "-2", New Date(2024, 3, 2), "A00000001")

        Dim oEnvio = Envia().P_ParamsEmitidas
        Dim cCsv As String = oEnvio.DatosEnvioAlta.Csv
        Assert.False(String.IsNullOrEmpty(cCsv))
        Assert.Equal("Con errores", oEnvio.DatosEnvioAlta.errDescription)
        Dim oBuena = oEnvio.lstFacturas.Find(Function(f) f.ife_id = nBuena)
        Dim oMala = oEnvio.lstFacturas.Find(Function(f) f.ife_id = nMala)
        Assert.Equal("Correcto", oBuena.aeatEstado)
        Assert.True(String.IsNullOrEmpty(oBuena.aeatErrorCodigo), oBuena.aeatErrorDescripcion)
        Assert.Equal("Incorrecto", oMala.aeatEstado)
        Assert.Equal("1104", oMala.aeatErrorCodigo)

        ' Inv_Comm: answer 1 (Correcto) or 3 (Incorrecto), the agency's text and the send (Sys_Comm, with the CSV).
        Dim cSql = "select ifm_01001r, ifm_respon, scm_csv, ife_pencom, ife_errfor, scm_reques from Inv_Comm inner join Sys_Comm on ifm_scm_id = scm_id inner join Inv_Emitida on ifm_ifx_id = ife_id where ifm_id = @id"
        Dim aBuena = oData.M_DBSQLExecReader(cSql, {Database.P("@id", oBuena.P_IfmId)})
        Assert.Equal({1, 0, 0}, {CInt(aBuena(0)), CInt(aBuena(3)), CInt(aBuena(4))})
        Assert.Equal(cCsv, CStr(aBuena(2)))
        Assert.Matches("NumSerieFacturaEmisorResumenFin[^>]*>" & cSerie & "-9<", CStr(aBuena(5)))
        Dim aMala = oData.M_DBSQLExecReader(cSql, {Database.P("@id", oMala.P_IfmId)})
        Assert.Equal({3, 1, 1}, {CInt(aMala(0)), CInt(aMala(3)), CInt(aMala(4))})
        Assert.StartsWith("1104 ", CStr(aMala(1)))
    End Sub

    ''' <summary>
    ''' Com_Consultar: the query of the period lists what the agency kept of the send, the
    ''' accepted invoice with its CSV; the rejected one was not kept.
    ''' </summary>
    <Fact>
    Public Sub Consulta_Emitidas_DevuelveLaAceptada()
        Dim cSerie = "C" & Guid.NewGuid.ToString("N").Substring(0, 10)
        EmpresaDeEnvios.Emitida(IdEmpresa, cSerie & "-1", New Date(2024, 5, 3), "A00000000")
        EmpresaDeEnvios.Emitida(IdEmpresa, cSerie & "-2", New Date(2024, 5, 4), "A00000001")
        Dim cCsv As String = Envia().P_ParamsEmitidas.DatosEnvioAlta.Csv

        Dim oConsulta = New ETAeat(Database.NewData(), IdEmpresa, IntPtr.Zero).M_ConsultaFacturasEmitidas(IdEmpresa, 2024, 5)
        Assert.NotNull(oConsulta)
        Assert.True(String.IsNullOrEmpty(oConsulta.errCode), oConsulta.errDescription)
        Assert.NotNull(oConsulta.lstFacturasEmitidas)
        Dim lst = oConsulta.lstFacturasEmitidas.FindAll(Function(f) f.ife_eminum.StartsWith(cSerie))
        Assert.Single(lst)
        Assert.Equal(cSerie & "-1", lst(0).ife_eminum)
        Assert.Equal(cCsv, lst(0).aeatCSV)
        Assert.Equal("Correcta", lst(0).aeatEstado)
    End Sub

    ''' <summary>
    ''' Com_Consultar on the regional agencies: the accepted invoice comes back with its VAT line,
    ''' base, output VAT and rate as it was sent, the agency's dot-decimal amounts read in the
    ''' program's culture.
    ''' </summary>
    <Theory, InlineData(3), InlineData(4), InlineData(5)>
    Public Sub Consulta_EmitidasForales_DevuelveSuIva(nAgencia As Integer)
        Assert.True(oData.M_DBSQLWrite("update Sys_CommCfg set scc_agenci = @agencia where scc_acy_id = @acy", {Database.P("@agencia", nAgencia), Database.P("@acy", IdEmpresa)}))
        Dim cSerie = "I" & Guid.NewGuid.ToString("N").Substring(0, 10)
        EmpresaDeEnvios.Emitida(IdEmpresa, cSerie & "-1", New Date(2024, 7, 3), "A00000000")
        Envia(1)

        Dim oConsulta = New ETAeat(Database.NewData(), IdEmpresa, IntPtr.Zero).M_ConsultaFacturasEmitidas(IdEmpresa, 2024, 7)
        Dim oIva = oConsulta.lstFacturasEmitidas.Single(Function(f) f.ife_eminum = cSerie & "-1").P_Ivas.Single()
        Assert.Equal({100D, 21D}, {oIva.ifv_base, oIva.ifv_cuota})
        Assert.Equal(4, CInt(oIva.ifv_stt_id))
    End Sub

    ''' <summary>
    ''' Inv_EmitidaEdi's "Nuevo parte de anulación" on an accepted invoice, saved, then Com_Envio:
    ''' the cancellation's answer reaches its part with the send, the invoice is no longer pending
    ''' and a later send finds nothing to cancel.
    ''' </summary>
    <Fact>
    Public Sub Envio_BajaEmitidaAceptada_GuardaLaRespuesta()
        Dim cSerie = "B" & Guid.NewGuid.ToString("N").Substring(0, 10)
        Dim nId = EmpresaDeEnvios.Emitida(IdEmpresa, cSerie & "-1", New Date(2024, 6, 3), "A00000000")
        EmpresaDeEnvios.Emitida(IdEmpresa, cSerie & "-2", New Date(2024, 6, 4), "A00000000")
        Envia()

        Dim oEdit = Database.NewData()
        oEdit.M_DBCreate("Inv_Emitida", nId)
        Dim oEmi As New Emitida(oEdit, oEdit.Tables("Inv_Emitida").Rows(0))
        Assert.True(oEmi.M_NuevoParteBaja())
        Assert.Equal(String.Empty, oEmi.M_Save())
        Assert.True(oEdit.M_DBSave(""), oEdit.P_ErrorDescription)

        Dim oComm = Envia(0)
        Assert.Equal(1, oComm.P_FacturasEmitidasBaja)
        Dim cSql = "select ifm_01001r, ife_pencom, scm_csv from Inv_Comm inner join Sys_Comm on ifm_scm_id = scm_id inner join Inv_Emitida on ifm_ifx_id = ife_id where ifm_id = @id"
        Dim aBaja = oData.M_DBSQLExecReader(cSql, {Database.P("@id", oEmi.P_IfmId)})
        Assert.Equal(3, aBaja.Count)
        Assert.Equal({1, 0}, {CInt(aBaja(0)), CInt(aBaja(1))})
        Assert.Equal(oComm.P_ParamsEmitidas.DatosEnvioBaja.Csv, CStr(aBaja(2)))
        oComm.CargaFacturasEmitidasPendientes(IdEmpresa)
        Assert.Equal(0, oComm.P_FacturasEmitidasBaja)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        oData.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id in (select ife_id from Inv_Emitida where ife_acy_id = @acy)", aKey)
        oData.M_DBSQLWrite("delete from Inv_EmitidaIva where ifv_ife_id in (select ife_id from Inv_Emitida where ife_acy_id = @acy)", aKey)
        oData.M_DBSQLWrite("delete from Inv_Emitida where ife_acy_id = @acy", aKey)
        EmpresaDeEnvios.Borra(oData, IdEmpresa)
    End Sub

End Class
