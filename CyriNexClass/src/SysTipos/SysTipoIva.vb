Namespace SysTipos

    ''' <summary>
    ''' Tabla de tipos de IVA (Sys_TipoIva); stt_code es el porcentaje.
    ''' </summary>
    Public Class SysTipoIva

        ''' <summary>
        ''' Returned as the "not found" id. It also equals the stt_id of the default TipoIva that
        ''' Find returns when nothing matches.
        ''' </summary>
        Private Const valZero As Byte = 0

        Public Structure TipoIva
            Property stt_id As Byte
            Property stt_code As String
            Property stt_text As String
        End Structure

        Property lstSysTipoIva As List(Of TipoIva)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            lstSysTipoIva = New List(Of TipoIva)
            ' Loads every row once at construction. Later lookups search only this in-memory list,
            ' and a row with a null code or text fails at TrimEnd.
            For Each oRow As DataRow In oData.M_DBSQLExec("select stt_id, stt_code, stt_text from Sys_TipoIva", "TMP_TIPOIVA", False, False, Nothing).Rows
                lstSysTipoIva.Add(New TipoIva With {
                                       .stt_id = oRow.Field(Of Byte)(0),
                                       .stt_code = oRow.Field(Of String)(1).TrimEnd,
                                       .stt_text = oRow.Field(Of String)(2).TrimEnd
                                       }
                                    )
            Next
        End Sub

        ''' <summary>
        ''' With no aValues every type is returned. Otherwise only ids listed in aValues are kept.
        ''' The extra "texto" column repeats stt_text.
        ''' </summary>
        Function M_GetDatatable(Optional aValues() As Byte = Nothing) As DataTable

            Dim oDt As DataTable = New DataTable("TMP_TIPOIVA")

            With oDt
                With .Columns
                    .Add("stt_id", GetType(Byte))
                    .Add("texto", GetType(String))
                    .Add("stt_code", GetType(String))
                    .Add("stt_text", GetType(String))
                End With

                For Each oTarifa As TipoIva In lstSysTipoIva
                    If aValues Is Nothing OrElse Array.IndexOf(aValues, oTarifa.stt_id) > -1 Then
                        .Rows.Add(oTarifa.stt_id, oTarifa.stt_text, oTarifa.stt_code, oTarifa.stt_text)
                    End If
                Next
            End With

            Return oDt

        End Function

        Function M_GetText(stt_id As Byte) As String
            ' Because TipoIva is a Structure, an unknown id gets the default value from Find, so
            ' this returns Nothing instead of throwing.
            Return lstSysTipoIva.Find(Function(x) x.stt_id = stt_id).stt_text
        End Function

        Function M_GetCode(stt_id As Byte) As String
            Return lstSysTipoIva.Find(Function(x) x.stt_id = stt_id).stt_code
        End Function

        Function M_GetValue(tipo As String) As Byte
            If String.IsNullOrEmpty(tipo) Then
                Return valZero
            End If
            ' Tries an exact text match on the code first. A miss gives the default struct, whose
            ' stt_id is 0.
            Dim strCode As Byte = lstSysTipoIva.Find(Function(x) x.stt_code = tipo).stt_id
            If strCode = valZero Then
                Dim iTarifa As Single
                ' As a fallback, the text is parsed as an invariant number and matched against its
                ' normalized form, e.g. "21.0" parses to 21 and matches code "21".
                If Single.TryParse(tipo, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, iTarifa) Then
                    strCode = lstSysTipoIva.Find(Function(x) x.stt_code.Equals(iTarifa.ToString(Globalization.CultureInfo.InvariantCulture))).stt_id
                End If
            End If
            Return strCode
        End Function

    End Class

End Namespace
