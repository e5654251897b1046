' Loads a table of translated texts from the Sys_Language table and returns the text for an id in
' the selected language. The first column holds the text id and each further column holds one
' language, named by its column name. M_Load must run first, because it fills the column names and
' texts that every other method reads. P_Idioma is a 1-based position among those language
' columns.
Imports TormeLio.ETWinUtil


Public Class ETLanguages

#Region "Atributos"

    Private _P_Idioma As Byte
    Private Class Language
        Public Property syl_id As Integer
        Public Property syl_text As String()
    End Class
    Private lstTextos As List(Of Language)
    Private aCols As String()

#End Region

#Region "Getters & Setters"

    Public Property P_Idioma As Byte
        Get
            Return _P_Idioma
        End Get
        Set(value As Byte)
            _P_Idioma = value
        End Set
    End Property

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Position 1 selects the first language column until M_SetIdioma or the setter changes it.
    ''' </summary>
    Public Sub New()
        P_Idioma = 1
    End Sub

#End Region

#Region "Funciones Base"
    Public Sub M_Load(ByRef oData As BrisaNex.BrisaNex)

        lstTextos = New List(Of Language)

        Dim oDT As DataTable = oData.M_DBSQLExec("SELECT * FROM Sys_Language", "Sys_Language", False, False, Nothing)
        If oDT IsNot Nothing Then

            'Cargo nombre de columnas para seleccionar idioma
            Dim iIndex As Integer
            ' With three columns (id plus two languages), iLimit is 1, so the arrays hold indexes
            ' 0 and 1.
            Dim iLimit As Integer = oDT.Columns.Count - 2
            ReDim aCols(iLimit)

            ' Column 0 is skipped because it is the id, not a language.
            For i As Integer = 1 To oDT.Columns.Count - 1
                iIndex = i - 1
                aCols(iIndex) = oDT.Columns(i).ColumnName
            Next

            For Each row As DataRow In oDT.Rows
                Dim aTexts(iLimit) As String
                For i As Integer = 1 To oDT.Columns.Count - 1
                    aTexts(i - 1) = CStr(row(i)).TrimEnd
                Next

                ' Column 0 of each row becomes the id that M_GetTexto searches for.
                lstTextos.Add(New Language With {.syl_id = row(0), .syl_text = aTexts})
            Next


        End If

    End Sub
#End Region

    'Seleccionar idioma para el usuario (esto sólo se usará si no está definido en el user)
    Public Function M_SetIdioma(Optional cCulture As String = "sp-SP") As Boolean
        M_SetIdioma = False
        For i As Byte = 0 To aCols.Length - 1
            If aCols(i).Equals(cCulture) Then
                ' Adds one because P_Idioma is 1-based: a match at index 1 gives 2.
                P_Idioma = i + 1
                Return True
            End If
        Next
    End Function

    Public Function M_GetIdioma(Optional Idioma As Byte = Nothing) As String
        ' A Byte set to Nothing is 0, so passing 0 or nothing falls back to the current language.
        If Idioma = Nothing Then Idioma = P_Idioma
        Return aCols(Idioma - 1)
    End Function

    Public Function M_GetTexto(ByVal _syl_id As Integer, Optional Idioma As String = "") As String

        Dim lng = lstTextos.Find(Function(x) x.syl_id = _syl_id)
        Dim iCol As Integer = If(Idioma = "", -1, Array.IndexOf(aCols, Idioma))
        ' An empty or unknown language name falls back to P_Idioma.
        If iCol < 0 Then iCol = P_Idioma - 1
        ' An unknown id gives an empty string rather than an error.
        If lng IsNot Nothing Then Return lng.syl_text(iCol) Else Return String.Empty

    End Function

End Class
