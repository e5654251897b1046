Imports System.Globalization
Imports System.Reflection
Imports Xunit

''' <summary>
''' The quota that Inv_EmitidaIvaEdi and Inv_RecibidaIvaEdi compute from the base and the rate
''' (Module1.CYRINEX_CalculaCuota / CYRINEX_CalculaCuotaRecargo): rates read from Sys_TipoIva and
''' Sys_TipoIvaRec in the program's culture, rounded to cents with halves away from zero.
''' </summary>
<Collection("Database")>
Public Class CuotaTests

    Private Shared ReadOnly oModulo As Type = GetType(CyriNex._WinMain).Assembly.GetType("CyriNex.Module1")

    Public Sub New()
        ' As _WinMain_E_App_Init: es-ES with "." as the decimal separator.
        Dim oCultura As New CultureInfo("es-ES")
        oCultura.NumberFormat.NumberDecimalSeparator = "."
        oCultura.NumberFormat.NumberGroupSeparator = ","
        Threading.Thread.CurrentThread.CurrentCulture = oCultura
    End Sub

    <Theory>
    <InlineData(100.5, 4, 21.11)>
    <InlineData(-100.5, 4, -21.11)>
    <InlineData(10.1, 7, 0.76)>
    <InlineData(0, 4, 0)>
    Public Sub CalculaCuota_RedondeaLosMediosCentimosHaciaFuera(nBase As Decimal, nTipo As Byte, nCuota As Decimal)
        Dim oTipos As New CyriNexClass.SysTipos.SysTipoIva(Database.NewData())
        Assert.Equal(nCuota, CDec(oModulo.GetMethod("CYRINEX_CalculaCuota").Invoke(Nothing, {nBase, nTipo, oTipos})))
    End Sub

    <Fact>
    Public Sub CalculaCuotaRecargo_UsaElTipoDecimal()
        Dim oTipos As New CyriNexClass.SysTipos.SysTipoIvaRec(Database.NewData())
        ' 5.2 % of 100.50 is 5.226.
        Assert.Equal(5.23D, CDec(oModulo.GetMethod("CYRINEX_CalculaCuotaRecargo").Invoke(Nothing, {100.5D, CByte(4), oTipos})))
    End Sub

End Class
