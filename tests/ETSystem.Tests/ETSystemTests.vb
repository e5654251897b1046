Imports Xunit

Public Class ETSystemTests

    Private ReadOnly oSys As New ET_System.ET_System

    <Fact>
    Public Sub VatNumber_SpanishNifIsCheckedAndNormalised()
        Dim cNif As String = "12345678z"
        ' Under code 64 the NIF is checked, and the argument comes back rewritten, so it is passed
        ' by reference: the lower-case letter returns upper-cased.
        Assert.True(oSys.ET_Sys_ValVatNumber(cNif, 64))
        Assert.Equal("12345678Z", cNif)
        Dim cBad As String = "12345678A"
        Assert.False(oSys.ET_Sys_ValVatNumber(cBad, 64))
    End Sub

    <Fact>
    Public Sub VatNumber_OtherCountriesAreAccepted()
        Dim cNif As String = "XX"
        ' Under code 1 even "XX" is accepted.
        Assert.True(oSys.ET_Sys_ValVatNumber(cNif, 1))
    End Sub

    <Fact>
    Public Sub BankAccount_ControlDigitsAreChecked()
        Assert.True(oSys.ET_Sys_ValBankAccount("21000418450200051332", 64))
        ' Changing only the tenth digit, 5 to 6, makes the account fail, and a ten-digit account
        ' is rejected.
        Assert.False(oSys.ET_Sys_ValBankAccount("21000418460200051332", 64))
        Assert.False(oSys.ET_Sys_ValBankAccount("2100041845", 64))
    End Sub

    <Fact>
    Public Sub VfpFunctions_UsedByTheChecks()
        Dim oVfp As New ET_VfpFunc.ET_VfpFunc
        ' Positions are 1-based: start 2, length 3 gives "bcd", and FX_At likewise counts from 1.
        Assert.Equal("bcd", oVfp.FX_SubStr("abcdef", 2, 3))
        Assert.Equal(3, oVfp.FX_At("c", "abcdef"))
        Assert.Equal("xxx", oVfp.FX_Replicate("x", 3))
        ' Only the first character decides here: "5a" counts as a digit and not as a letter.
        Assert.True(oVfp.FX_IsDigit("5a"))
        Assert.False(oVfp.FX_IsAlpha("5a"))
    End Sub

    <Fact>
    Public Sub VfpStrTran_ReplacesEachMatchOnce()
        Dim oVfp As New ET_VfpFunc.ET_VfpFunc
        ' Replacements are not rescanned: the inserted "aa" is left alone, giving "aab" and not a
        ' string that keeps growing.
        Assert.Equal("aab", oVfp.FX_StrTran("ab", "a", "aa"))
    End Sub

End Class
