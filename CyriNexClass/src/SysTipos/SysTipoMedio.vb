' Caches the Sys_TipoMedio rows as a list of TipoMedio values at construction, and answers every
' later lookup and table build from that list. The lookups translate between the Byte id, the code
' and the text. M_GetDatatable copies the list into a new DataTable.
Namespace SysTipos
Public Class SysTipoMedio


    Public Const valTrasferencia As Byte = 1
    Public Const valCheque As Byte = 2
    Public Const valNoSecobraPaga As Byte = 3
    Public Const valOtros As Byte = 4

    Public Structure TipoMedio
        Public Property stm_id As Byte
        Public Property stm_code As String
        Public Property stm_text As String
    End Structure

    Public Property lstSysTipoMedio As List(Of TipoMedio)


    Public Sub New(ByRef oData As BrisaNex.BrisaNex)

        _lstSysTipoMedio = New List(Of TipoMedio)
        For Each ro As DataRow In oData.M_DBSQLExec("select stm_id, stm_code, stm_text from Sys_TipoMedio", "TMP_TIPOSMEDIO", False, False, Nothing).Rows
            ' Code and text are stored without trailing spaces, so M_GetValue matches only a
            ' trimmed code. A null code or text in a row makes TrimEnd throw.
            _lstSysTipoMedio.Add(New TipoMedio With {.stm_id = ro.Field(Of Byte)(0), .stm_code = ro.Field(Of String)(1).TrimEnd, _
                          .stm_text = ro.Field(Of String)(2).TrimEnd})
        Next
    End Sub


    Public Function M_GetDatatable(Optional ByVal aValues() As Byte = Nothing) As DataTable
        Dim dt As DataTable
        dt = New DataTable("TMP_TIPOMEDI")
        With dt
            With .Columns
                .Add("stm_id", GetType(Byte))
                .Add("texto", GetType(String))
                .Add("stm_code", GetType(String))
                .Add("stm_text", GetType(String))
            End With

            For Each item As TipoMedio In _lstSysTipoMedio
                If aValues Is Nothing Then
                    ' The text fills both the texto and stm_text columns, so each row carries it
                    ' twice.
                    .Rows.Add(item.stm_id, item.stm_text, item.stm_code, item.stm_text)
                Else
                    ' Rows follow list order, not the order of aValues. An empty array yields a
                    ' table with columns but no rows.
                    If Array.IndexOf(aValues, item.stm_id) > -1 Then
                        .Rows.Add(item.stm_id, item.stm_text, item.stm_code, item.stm_text)
                    End If
                End If
            Next
        End With
        Return dt

    End Function

    Public Function M_GetText(ByVal stm_id As Byte) As String

        M_GetText = _lstSysTipoMedio.Find(Function(x) x.stm_id = stm_id).stm_text
    End Function

    Public Function M_GetCode(ByVal stm_id As Byte) As String

        M_GetCode = _lstSysTipoMedio.Find(Function(x) x.stm_id = stm_id).stm_code
    End Function

    Public Function M_GetValue(ByVal tipo As String) As Byte

        ' An unknown code makes Find return a default TipoMedio, giving 0. The text and code
        ' lookups give Nothing instead for an unknown id.
        M_GetValue = _lstSysTipoMedio.Find(Function(x) x.stm_code = tipo).stm_id
    End Function

End Class
End Namespace
