' Caches the Geo_Country table as a list of Pais values when constructed, and serves all later
' lookups and table builds from that list without querying again. The lookups translate between
' id, name and ISO code. M_GetDatatable copies the cached list into a new DataTable, optionally
' filtered by id.
Namespace SysTipos
    Public Class GeoCountry
        Public Const valEspana As Short = 64

        Public Structure Pais
            Public Property ge1_id As Short
            Public Property ge1_name1 As String
            Public Property ge1_iso As String
            Public Property ge1_ue As Boolean
        End Structure

        Public Property lstGeoCountry As List(Of Pais)


        Public Sub New(ByRef oData As BrisaNex.BrisaNex)

            _lstGeoCountry = New List(Of Pais)
            ' Trailing padding is trimmed from the name and the code, so M_GetValue needs the
            ' trimmed code. A null name or code in a row makes TrimEnd throw.
            For Each ro As DataRow In oData.M_DBSQLExec("select ge1_id, ge1_name1, ge1_iso, ge1_ue from Geo_Country", "TMP_COUNTRY", False, False, Nothing).Rows
                _lstGeoCountry.Add(New Pais With {.ge1_id = ro.Item(0), _
                    .ge1_name1 = ro.Field(Of String)(1).TrimEnd, _
                                  .ge1_iso = ro.Field(Of String)(2).TrimEnd, _
                                  .ge1_ue = ro.Item(3)})
            Next
        End Sub


        Public Function M_GetDatatable(Optional ByVal aValues() As Byte = Nothing) As DataTable
            Dim dt As DataTable
            dt = New DataTable("TMP_COUNTRIES")
            With dt
                With .Columns
                    .Add("ge1_id", GetType(Short))
                    .Add("ge1_name", GetType(String))
                    .Add("ge1_iso", GetType(String))
                    .Add("ge1_ue", GetType(Boolean))
                End With

                For Each item As Pais In _lstGeoCountry
                    If aValues Is Nothing Then
                        .Rows.Add(item.ge1_id, item.ge1_name1, item.ge1_iso, item.ge1_ue)
                    Else
                        ' Filter ids are Bytes, so only ids 0 to 255 can be chosen. Rows keep list
                        ' order, a repeated id still adds one row, and an empty array gives an
                        ' empty table.
                        If Array.Exists(aValues, Function(v) v = item.ge1_id) Then
                            .Rows.Add(item.ge1_id, item.ge1_name1, item.ge1_iso, item.ge1_ue)
                        End If
                    End If
                Next
            End With
            Return dt

        End Function

        Public Function M_GetText(ByVal sts_id As Byte) As String

            ' A missing id makes Find return a default Pais, so the result is Nothing rather than
            ' an error. M_GetValue likewise returns 0 for an unknown code.
            M_GetText = _lstGeoCountry.Find(Function(x) x.ge1_id = sts_id).ge1_name1
        End Function

        Public Function M_GetCode(ByVal ge1_id As Short) As String

            M_GetCode = _lstGeoCountry.Find(Function(x) x.ge1_id = ge1_id).ge1_iso
        End Function

        Public Function M_GetValue(ByVal ge1_iso As String) As Short

            M_GetValue = _lstGeoCountry.Find(Function(x) x.ge1_iso.Equals(ge1_iso)).ge1_id
        End Function

    End Class
End Namespace
