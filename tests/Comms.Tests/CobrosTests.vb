Imports Xunit
Imports CyriNexClass.Aeat
Imports CyriNexClass.Facturas

''' <summary>
''' Com_Envio: the pending collections of issued invoices of a company are sent to the agency its
''' communications setup names (the local stand-in, scripts/standins.sh) and the answers written
''' back to each collection.
''' </summary>
<Collection("Database")>
Public Class CobrosTests
    Implements IDisposable

    Private Const IdEmpresa As Integer = 910902
    Private ReadOnly oData As BrisaNex.BrisaNex = Database.NewData()
    Private ReadOnly aKey() As SqlClient.SqlParameter = {Database.P("@acy", IdEmpresa)}

    Public Sub New()
        Dispose()
        EmpresaDeEnvios.Crea(oData, IdEmpresa, "Empresa de cobros")
    End Sub

    ' Inv_CobroEmitidaEdi: a new collection of the invoice, saved with its pending part.
    Private Function Cobro(nFactura As Integer, cNumero As String, dFecha As Date, nImporte As Decimal) As Integer
        Dim oEdit = Database.NewData()
        oEdit.M_DBCreate("Inv_CobroEmitida")
        Dim oRow As DataRow = oEdit.M_DBAppend("Inv_CobroEmitida", True)
        For Each oPar In {("ice_ife_id", CObj(nFactura)), ("ice_eminum", cNumero), ("ice_datope", dFecha), ("ice_total", nImporte), ("ice_stm_id", 1), ("ice_accoun", "ES7921000813610123456789")}
            oRow(oPar.Item1) = oPar.Item2
        Next
        Dim oCobro As New CobroEmitida(oEdit, oRow)
        Assert.Equal(String.Empty, oCobro.M_Save())
        Assert.True(oEdit.M_DBSave(""), oEdit.P_ErrorDescription)
        Return CInt(oRow("ice_id"))
    End Function

    ' Com_Envio: the pending collections of the company are loaded and sent, as BtEnviar does.
    Private Function Envia(nPendientes As Integer) As ETAeat.EnviarCobrosEmitidasParams
        Return EmpresaDeEnvios.Envia(IdEmpresa, Function(oComm)
                                                    oComm.CargaCobrosFacturasEmitidasPendientes(IdEmpresa)
                                                    Assert.Equal(nPendientes, oComm.P_CobrosEmitidasAltas)
                                                    Return oComm.M_EnviarCobrosEmitidas(IdEmpresa)
                                                End Function)
    End Function

    ''' <summary>
    ''' Three collections of a key-07 invoice, the third dated after today: the agency
    ''' accepts the first two with the send's CSV and rejects the third (1107); each answer is
    ''' written to its collection's Inv_Comm part, and only the rejected one stays pending, with
    ''' errors, so a second send finds nothing.
    ''' </summary>
    <Fact>
    Public Sub Envio_Cobros_GuardaLasRespuestas()
        Dim cSerie = "K" & Guid.NewGuid.ToString("N").Substring(0, 10)
        ' An invoice of the cash-criterion regime (key 07), whose collections are sent.
        Dim nFactura = EmpresaDeEnvios.Emitida(IdEmpresa, cSerie & "-1", New Date(2024, 3, 1), "A00000000", nClave:=7, nBase:=1000D)
        Dim aCobros = {Cobro(nFactura, "C1", New Date(2024, 4, 2), 605D), Cobro(nFactura, "C2", New Date(2024, 5, 3), 605D),
                       Cobro(nFactura, "C3", Date.Today.AddDays(10), 100D)}

        Dim oEnvio = Envia(3)
        Dim cCsv As String = oEnvio.DatosEnvioAlta.Csv
        Assert.False(String.IsNullOrEmpty(cCsv))
        Assert.Equal("Con errores", oEnvio.DatosEnvioAlta.errDescription)

        ' Inv_Comm: answer 1 (Correcto) or 3 (Incorrecto) with the agency's text, for the send (Sys_Comm, with the CSV).
        Dim cSql = "select ifm_01001r, ice_pencom, ice_errfor, scm_csv, ifm_respon from Inv_Comm inner join Sys_Comm on ifm_scm_id = scm_id inner join Inv_CobroEmitida on ifm_ifx_id = ice_id where ice_id = @id"
        For Each nCobro In aCobros.Take(2)
            Dim aBuena = oData.M_DBSQLExecReader(cSql, {Database.P("@id", nCobro)})
            Assert.NotNull(aBuena)
            Assert.Equal({1, 0, 0}, {CInt(aBuena(0)), CInt(aBuena(1)), CInt(aBuena(2))})
            Assert.Equal(cCsv, CStr(aBuena(3)))
        Next
        Dim aMala = oData.M_DBSQLExecReader(cSql, {Database.P("@id", aCobros(2))})
        Assert.NotNull(aMala)
        Assert.Equal({3, 1, 1}, {CInt(aMala(0)), CInt(aMala(1)), CInt(aMala(2))})
        Assert.StartsWith("1107 ", CStr(aMala(4)))

        Envia(0)
    End Sub

    ''' <summary>
    ''' On the regional agencies, collections of two key-07 invoices: both are accepted and the
    ''' answer written to each collection's part, the send is stored under its own book (3,
    ''' Cobros de facturas emitidas), and a second send finds nothing.
    ''' </summary>
    <Theory, InlineData(3), InlineData(4), InlineData(5)>
    Public Sub Envio_CobrosForales_GuardaLasRespuestas(nAgencia As Integer)
        Assert.True(oData.M_DBSQLWrite("update Sys_CommCfg set scc_agenci = @agencia where scc_acy_id = @acy", {Database.P("@acy", IdEmpresa), Database.P("@agencia", nAgencia)}))
        Dim cSerie = "K" & Guid.NewGuid.ToString("N").Substring(0, 10)
        Dim aCobros = {Cobro(EmpresaDeEnvios.Emitida(IdEmpresa, cSerie & "-1", New Date(2024, 3, 1), "A00000000", nClave:=7, nBase:=1000D), "C1", New Date(2024, 4, 2), 605D),
                       Cobro(EmpresaDeEnvios.Emitida(IdEmpresa, cSerie & "-2", New Date(2024, 3, 2), "A00000000", nClave:=7, nBase:=1000D), "C2", New Date(2024, 5, 3), 605D)}

        Dim cCsv As String = Envia(2).DatosEnvioAlta.Csv
        Assert.False(String.IsNullOrEmpty(cCsv))
        For Each nCobro In aCobros
            Dim aParte = oData.M_DBSQLExecReader("select ifm_01001r, ice_pencom, scm_csv, scm_002001 from Inv_Comm inner join Sys_Comm on ifm_scm_id = scm_id inner join Inv_CobroEmitida on ifm_ifx_id = ice_id where ice_id = @id", {Database.P("@id", nCobro)})
            Assert.NotNull(aParte)
            Assert.Equal({"1", "0", cCsv, "3"}, aParte.Select(Function(o) CStr(o)))
        Next

        Envia(0)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        oData.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id in (select ice_id from Inv_CobroEmitida inner join Inv_Emitida on ice_ife_id = ife_id where ife_acy_id = @acy)", aKey)
        oData.M_DBSQLWrite("delete from Inv_CobroEmitida where ice_ife_id in (select ife_id from Inv_Emitida where ife_acy_id = @acy)", aKey)
        oData.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id in (select ife_id from Inv_Emitida where ife_acy_id = @acy)", aKey)
        oData.M_DBSQLWrite("delete from Inv_EmitidaIva where ifv_ife_id in (select ife_id from Inv_Emitida where ife_acy_id = @acy)", aKey)
        oData.M_DBSQLWrite("delete from Inv_Emitida where ife_acy_id = @acy", aKey)
        EmpresaDeEnvios.Borra(oData, IdEmpresa)
    End Sub

End Class
