' En el espacio CyriNexClass, que importan las pantallas de facturas emitidas y recibidas.

''' <summary>
''' Comprobación del NIF de los botones de las facturas: un NIF español se valida con
''' ET_System.ET_Sys_ValVatNumber (país 64), que lo devuelve normalizado; uno extranjero solo
''' necesita no estar vacío. Name y Address dan lo que se conoce del titular.
''' </summary>
Public Class ValidaNif

    Private Const valEspana As Integer = 64

    Public Property Nif As String
    Public Property Name As String
    Public Property Address As String
    Private ReadOnly lEspana As Boolean

    Public Sub New(ByVal cNif As String, ByVal lNifEspanol As Boolean, ByVal cName As String)
        Nif = If(cNif, String.Empty).Trim
        lEspana = lNifEspanol
        Name = cName
        Address = String.Empty
    End Sub

    Public Function ValidaNif() As Boolean
        If String.IsNullOrEmpty(Nif) Then Return False
        If Not lEspana Then Return True
        Dim cNif As String = Nif
        If Not New ET_System.ET_System().ET_Sys_ValVatNumber(cNif, valEspana) Then Return False
        Nif = cNif.Trim
        If String.IsNullOrEmpty(Name) Then Name = Nif
        Return True
    End Function

End Class
