Imports Xunit
Imports CyriNexClass

Public Class ValidaNifTests

    ' The NIF button of the invoice screens: a Spanish NIF goes through ET_System's check.
    <Fact>
    Public Sub SpanishNif_IsCheckedByItsControlLetter()
        Assert.True(New ValidaNif("12345678Z", True, "").ValidaNif())
        Assert.False(New ValidaNif("12345678A", True, "").ValidaNif())
    End Sub

End Class
