''' <summary>
''' Holds a fixed four-row lookup table of numbered text-match options for a combo box, from
''' equality through prefix, suffix and substring matching.
''' </summary>
Public Class CboTextTable
    Public Property dtTableValues As DataTable
    Sub New()
        dtTableValues = New DataTable("TMP_CBOTEXT")
        With dtTableValues
            With .Columns
                .Add("id", GetType(Short))
                .Add("cbotext", GetType(String))
            End With
            .Rows.Add(1, "Igual")
            .Rows.Add(2, "Comienza")
            .Rows.Add(3, "Termina")
            .Rows.Add(4, "Contiene")
        End With
    End Sub
End Class
