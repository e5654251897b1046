' Five classes each load a small table of byte id, code and text from the database once, through
' BrisaNex.M_DBSQLExec, into an in-memory list. All later lookups read that list and never query
' again. Each class offers the same set of members: id to text, id to code, code to id, and a
' builder that copies the list into a new DataTable. The constructor must run before any lookup,
' since every method reads the list it fills, so reloading means creating a new instance. An
' unmatched key does not throw in the Find-based lookups: List.Find returns a default structure,
' which gives Nothing for text and code and 0 for an id.
Imports BrisaNex

Namespace SysTipos

    ''' <summary>
    ''' Tabla de tipos de IVA reciprocidad
    ''' </summary>
    Public Class SysTipoIvaRec

        ' id
        Private Const valZero As Byte = 0

        ''' <summary>
        ''' One table row. Code and text are stored with trailing spaces removed. Because this is a
        ''' structure, a failed Find yields an instance with id 0 and Nothing strings rather than
        ''' Nothing itself.
        ''' </summary>
        Public Structure TipoIvaRec
            Property stq_id As Byte
            Property stq_code As String
            Property stq_text As String
        End Structure

        ''' <summary>
        ''' Filled by the constructor and read by every other member. It is a public settable
        ''' property, so replacing it from outside changes what all lookups return.
        ''' </summary>
        Property lstSysTipoIvaRec As List(Of TipoIvaRec)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            lstSysTipoIvaRec = New List(Of TipoIvaRec)
            ' Columns are read by position, so the select order of id, code, text must match the
            ' ordinals below. The id must come back as Byte for Field(Of Byte) to succeed, and a
            ' NULL code or text makes TrimEnd throw, so both columns must be filled.
            For Each oRow As DataRow In oData.M_DBSQLExec("select stq_id, stq_code, stq_text from Sys_TipoIvaRec", "TMP_TIPOIVAREC", False, False, Nothing).Rows
                lstSysTipoIvaRec.Add(New TipoIvaRec With {
                                       .stq_id = oRow.Field(Of Byte)(0),
                                       .stq_code = oRow.Field(Of String)(1).TrimEnd,
                                       .stq_text = oRow.Field(Of String)(2).TrimEnd
                                       }
                                    )
            Next
        End Sub

        ''' <summary>
        ''' With aValues left as Nothing every loaded row is copied. Otherwise only rows whose id
        ''' appears in the array are copied, in list order rather than array order. An empty array
        ''' gives a table with columns but no rows.
        ''' </summary>
        Function M_GetDatatable(Optional aValues() As Byte = Nothing) As DataTable

            Dim oDt As DataTable = New DataTable("TMP_TIPOIVAREC")

            With oDt
                With .Columns
                    .Add("stq_id", GetType(Byte))
                    ' 'texto' receives the same value as stq_text; both are filled from the one
                    ' field below.
                    .Add("texto", GetType(String))
                    .Add("stq_code", GetType(String))
                    .Add("stq_text", GetType(String))
                End With

                For Each oTarifa As TipoIvaRec In lstSysTipoIvaRec
                    If aValues Is Nothing OrElse Array.IndexOf(aValues, oTarifa.stq_id) > -1 Then
                        ' Values are added by position, so their order must follow the column
                        ' order declared above: id, text, code, text.
                        .Rows.Add(oTarifa.stq_id, oTarifa.stq_text, oTarifa.stq_code, oTarifa.stq_text)
                    End If
                Next
            End With

            Return oDt

        End Function

        Function M_GetText(stq_id As Byte) As String
            ' Returns Nothing when no row has this id, because Find hands back a default
            ' TipoIvaRec.
            Return lstSysTipoIvaRec.Find(Function(x) x.stq_id = stq_id).stq_text
        End Function

        Function M_GetCode(stq_id As Byte) As String
            Return lstSysTipoIvaRec.Find(Function(x) x.stq_id = stq_id).stq_code
        End Function

        Function M_GetValue(tipo As String) As Byte
            If String.IsNullOrEmpty(tipo) Then
                Return valZero
            End If
            ' An exact match on the trimmed code comes first. An unknown code gives 0 from the
            ' default structure.
            Dim strCode As Byte = lstSysTipoIvaRec.Find(Function(x) x.stq_code = tipo).stq_id
            ' si no ha dado resultado
            If strCode = valZero Then
                ' Id 0 is treated as "not found", so the numeric retry runs after any miss.
                ' Parsing uses the invariant culture: "21.00" becomes 21, which is searched again
                ' as "21" and matches a code written without decimals. Non-numeric text skips the
                ' retry.
                Dim iTarifa As Single
                ' si es un tipo de tarifa pasado a numerico
                If Single.TryParse(tipo, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, iTarifa) Then
                    ' buscamos
                    strCode = lstSysTipoIvaRec.Find(Function(x) x.stq_code.Equals(iTarifa.ToString(Globalization.CultureInfo.InvariantCulture))).stq_id
                End If
            End If
            ' 0 for empty or Nothing input, for unknown codes, and for numbers whose normalised
            ' form matches no code.
            Return strCode
        End Function

    End Class

    ''' <summary>
    ''' Tabla de tipos de AIB
    ''' </summary>
    Public Class SysTipoAib

        ''' <summary>
        ''' Same id, code and text shape as the other tables, so a failed Find gives id 0 and
        ''' Nothing strings.
        ''' </summary>
        Public Structure TipoAib
            Property sta_id As Byte
            Property sta_code As String
            Property sta_text As String
        End Structure

        Property lstSysTipoAib As List(Of TipoAib)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            lstSysTipoAib = New List(Of TipoAib)
            ' Same positional reading as the other tables, so the select order and the non-null
            ' code and text columns matter here too.
            For Each oRow As DataRow In oData.M_DBSQLExec("select sta_id, sta_code, sta_text from Sys_TipoAib", "TMP_TIPOAIB", False, False, Nothing).Rows
                lstSysTipoAib.Add(New TipoAib With {
                                       .sta_id = oRow.Field(Of Byte)(0),
                                       .sta_code = oRow.Field(Of String)(1).TrimEnd,
                                       .sta_text = oRow.Field(Of String)(2).TrimEnd
                                       }
                                    )
            Next
        End Sub

        ''' <summary>
        ''' Copies every row; unlike the reciprocity table there is no id filter.
        ''' </summary>
        Function M_GetDatatable() As DataTable

            Dim oDt As DataTable = New DataTable("TMP_TIPOAIB")

            With oDt
                With .Columns
                    .Add("sta_id", GetType(Byte))
                    .Add("texto", GetType(String))
                    .Add("sta_code", GetType(String))
                    .Add("sta_text", GetType(String))
                End With

                For Each oTarifa As TipoAib In lstSysTipoAib
                    .Rows.Add(oTarifa.sta_id, oTarifa.sta_text, oTarifa.sta_code, oTarifa.sta_text)
                Next
            End With

            Return oDt

        End Function

        Function M_GetText(sta_id As Byte) As String
            ' Nothing when the id is not loaded.
            Return lstSysTipoAib.Find(Function(x) x.sta_id = sta_id).sta_text
        End Function

        Function M_GetCode(sta_id As Byte) As String
            Return lstSysTipoAib.Find(Function(x) x.sta_id = sta_id).sta_code
        End Function

        Function M_GetValue(tipo As String) As Byte
            ' Exact match only, with no numeric retry and no empty-string guard. In VB string
            ' comparison Nothing equals an empty string, so a Nothing argument matches a row whose
            ' trimmed code is empty and otherwise yields 0.
            Return lstSysTipoAib.Find(Function(x) x.sta_code = tipo).sta_id
        End Function

    End Class

    ''' <summary>
    ''' Tabla de tipos de Declaraciones
    ''' </summary>
    Public Class SysTipoDec

        Public Structure TipoDec
            Property ste_id As Byte
            Property ste_code As String
            Property ste_text As String
        End Structure

        ''' <summary>
        ''' Filled once by the constructor; all lookups below search it linearly.
        ''' </summary>
        Property lstSysTipoDec As List(Of TipoDec)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            lstSysTipoDec = New List(Of TipoDec)
            ' Rows are read by ordinal, so the select column order must stay id, code, text.
            For Each oRow As DataRow In oData.M_DBSQLExec("select ste_id, ste_code, ste_text from Sys_TipoDec", "TMP_TIPODEC", False, False, Nothing).Rows
                lstSysTipoDec.Add(New TipoDec With {
                                       .ste_id = oRow.Field(Of Byte)(0),
                                       .ste_code = oRow.Field(Of String)(1).TrimEnd,
                                       .ste_text = oRow.Field(Of String)(2).TrimEnd
                                       }
                                    )
            Next
        End Sub

        ''' <summary>
        ''' Copies every loaded row; 'texto' repeats ste_text.
        ''' </summary>
        Function M_GetDatatable() As DataTable

            Dim oDt As DataTable = New DataTable("TMP_TIPODEC")

            With oDt
                With .Columns
                    .Add("ste_id", GetType(Byte))
                    .Add("texto", GetType(String))
                    .Add("ste_code", GetType(String))
                    .Add("ste_text", GetType(String))
                End With

                For Each oTarifa As TipoDec In lstSysTipoDec
                    .Rows.Add(oTarifa.ste_id, oTarifa.ste_text, oTarifa.ste_code, oTarifa.ste_text)
                Next
            End With

            Return oDt

        End Function

        Function M_GetText(ste_id As Byte) As String
            ' Nothing for an unknown id, from the default TipoDec.
            Return lstSysTipoDec.Find(Function(x) x.ste_id = ste_id).ste_text
        End Function

        Function M_GetCode(ste_id As Byte) As String
            Return lstSysTipoDec.Find(Function(x) x.ste_id = ste_id).ste_code
        End Function

        Function M_GetValue(tipo As String) As Byte
            ' 0 for an unknown code. A Nothing argument matches a row with an empty code, since VB
            ' compares Nothing equal to an empty string.
            Return lstSysTipoDec.Find(Function(x) x.ste_code = tipo).ste_id
        End Function

    End Class

    ''' <summary>
    ''' Tabla de tipos de Desglose
    ''' </summary>
    Public Class SysTipoDesg

        ' id's fijos
        Public Const valSinDirefenciar As Byte = 1
        ''' <summary>
        ''' Fixed ids that callers can compare against ids from this table. The code never checks
        ''' them against the loaded rows, so they hold only if the database stores rows with these
        ''' ids.
        ''' </summary>
        Public Const valDesglosado As Byte = 2

        Public Structure TipoDesg
            Property stg_id As Byte
            Property stg_code As String
            Property stg_text As String
        End Structure

        ''' <summary>
        ''' Loaded once in the constructor and shared by every lookup and by the DataTable builder.
        ''' </summary>
        Property lstSysTipoDesg As List(Of TipoDesg)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            lstSysTipoDesg = New List(Of TipoDesg)
            ' Ordinal reads again: id, code, text, with code and text required to be non-null.
            For Each oRow As DataRow In oData.M_DBSQLExec("select stg_id, stg_code, stg_text from Sys_TipoDesg", "TMP_TIPODESG", False, False, Nothing).Rows
                lstSysTipoDesg.Add(New TipoDesg With {
                                       .stg_id = oRow.Field(Of Byte)(0),
                                       .stg_code = oRow.Field(Of String)(1).TrimEnd,
                                       .stg_text = oRow.Field(Of String)(2).TrimEnd
                                       }
                                    )
            Next
        End Sub

        Function M_GetDatatable() As DataTable

            Dim oDt As DataTable = New DataTable("TMP_TIPODESG")

            With oDt
                With .Columns
                    .Add("stg_id", GetType(Byte))
                    .Add("texto", GetType(String))
                    .Add("stg_code", GetType(String))
                    .Add("stg_text", GetType(String))
                End With

                For Each oTarifa As TipoDesg In lstSysTipoDesg
                    .Rows.Add(oTarifa.stg_id, oTarifa.stg_text, oTarifa.stg_code, oTarifa.stg_text)
                Next
            End With

            Return oDt

        End Function

        Function M_GetText(stg_id As Byte) As String
            Return lstSysTipoDesg.Find(Function(x) x.stg_id = stg_id).stg_text
        End Function

        Function M_GetCode(stg_id As Byte) As String
            Return lstSysTipoDesg.Find(Function(x) x.stg_id = stg_id).stg_code
        End Function

        Function M_GetValue(tipo As String) As Byte
            Return lstSysTipoDesg.Find(Function(x) x.stg_code = tipo).stg_id
        End Function

    End Class

    ''' <summary>
    ''' Tabla de tipos de documentos
    ''' </summary>
    Public Class SysTipoDoc

        ''' <summary>
        ''' Pad character and token that M_GetValue uses to normalise an incoming code before
        ''' matching.
        ''' </summary>
        Private Const chrZero As Char = "0"c
        Private Const strItem As String = "item"

        ' id's fijos
        Public Const valNIFIva As Byte = 1
        ''' <summary>
        ''' Fixed ids kept beside the table. Lookups return whatever id the database stores, so
        ''' these constants match only if the stored ids agree.
        ''' </summary>
        Public Const valPasaporte As Byte = 2
        Public Const valNI As Byte = 3
        Public Const valCertifResi As Byte = 4
        Public Const valOtro As Byte = 5
        Public Const valNoCensado As Byte = 6

        Public Structure TipoDoc
            Property std_id As Byte
            Property std_code As String
            Property std_text As String
        End Structure

        Property lstSysTipoDoc As List(Of TipoDoc)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            lstSysTipoDoc = New List(Of TipoDoc)
            ' Codes are trimmed on load, so the padded comparison in M_GetValue works on codes
            ' without trailing spaces.
            For Each oRow As DataRow In oData.M_DBSQLExec("select std_id, std_code, std_text from Sys_TipoDoc", "TMP_TIPODOC", False, False, Nothing).Rows
                lstSysTipoDoc.Add(New TipoDoc With {
                                       .std_id = oRow.Field(Of Byte)(0),
                                       .std_code = oRow.Field(Of String)(1).TrimEnd,
                                       .std_text = oRow.Field(Of String)(2).TrimEnd
                                       }
                                    )
            Next
        End Sub

        ''' <summary>
        ''' Copies every row in load order.
        ''' </summary>
        Function M_GetDatatable() As DataTable

            Dim oDt As DataTable = New DataTable("TMP_TIPODOC")

            With oDt
                With .Columns
                    .Add("std_id", GetType(Byte))
                    .Add("texto", GetType(String))
                    .Add("std_code", GetType(String))
                    .Add("std_text", GetType(String))
                End With

                For Each oTarifa As TipoDoc In lstSysTipoDoc
                    .Rows.Add(oTarifa.std_id, oTarifa.std_text, oTarifa.std_code, oTarifa.std_text)
                Next
            End With

            Return oDt

        End Function

        Function M_GetText(std_id As Byte) As String
            Return lstSysTipoDoc.Find(Function(x) x.std_id = std_id).std_text
        End Function

        Function M_GetCode(std_id As Byte) As String
            ' Nothing when the id is not loaded.
            Return lstSysTipoDoc.Find(Function(x) x.std_id = std_id).std_code
        End Function

        Function M_GetValue(tipo As String) As Byte
            ' Only inputs longer than two characters are lowercased and have every "item" removed.
            ' Shorter inputs keep their case, and a Nothing tipo throws here on Length.
            If tipo.Length > 2 Then
                tipo = tipo.ToLower.Replace(strItem, String.Empty)
            End If
            ' The code is left-padded with '0' to at least two characters and never truncated. "7"
            ' looks for "07", "Item3" becomes "3" and then "03", "ITEM12" becomes "12", and "abc"
            ' stays "abc". No match gives 0.
            Return lstSysTipoDoc.Find(Function(x) x.std_code = tipo.PadLeft(2, chrZero)).std_id
        End Function

    End Class

End Namespace
