' Loads five small lookup tables from the database into in-memory lists, then answers lookups from
' those lists without further queries. Each class follows one pattern. Its constructor runs a
' single select through the passed BrisaNex object and copies each returned row into a list of id,
' code and text structures, trimming trailing spaces. M_GetDatatable turns the list back into a
' DataTable. M_GetText, M_GetCode and M_GetValue translate between id, code and text by searching
' the list. A class reflects its table only as it stood at construction.
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Data

Namespace SysTipos
    Public Class SysTipoServ
        ''' <summary>
        ''' Named ids for entries of Sys_TipoServ, usable as filter values for M_GetDatatable or as
        ''' lookup keys; they match only if the table stores the same ids.
        ''' </summary>
        Public Const valServicios As Byte = 1
        Public Const valEntrega As Byte = 2
        Public Structure TipoServ
            Public Property stv_id As Byte
            Public Property stv_code As String
            Public Property stv_text As String
        End Structure
        ''' <summary>
        ''' Filled by the constructor and read by every other method; because it is a public
        ''' settable property, a caller that edits or replaces it changes what all lookups return.
        ''' </summary>
        Public Property lstSysTipoServ As New List(Of TipoServ)
        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            ' Field(Of Byte) needs the id column to come back as a byte value, and TrimEnd is
            ' called directly on code and text, so a null in either column makes construction
            ' throw. Entries keep the order the query returns, and the query has no ORDER BY.
            For Each roRowSel As DataRow In oData.M_DBSQLExec("select stv_id, stv_code, stv_text from Sys_TipoServ", "TMP_TIPOSERV", False, False, Nothing).Rows
                lstSysTipoServ.Add(New TipoServ With {.stv_id = roRowSel.Field(Of Byte)(0),
                          .stv_code = roRowSel.Field(Of String)(1).TrimEnd,
                          .stv_text = roRowSel.Field(Of String)(2).TrimEnd
                      })
            Next
        End Sub
        ''' <summary>
        ''' Column texto repeats the text so the table carries a display column beside the raw ones.
        ''' With aValues Nothing every entry is copied; otherwise only ids present in the array are,
        ''' e.g. {valEntrega} yields just the row with id 2, and an empty array yields columns with
        ''' no rows.
        ''' </summary>
        Public Function M_GetDatatable(Optional aValues() As Byte = Nothing) As DataTable
            Dim roDatatable As New DataTable("TMP_TIPOSERV")

            With roDatatable
                With .Columns
                    .Add("stv_id", GetType(System.Byte))
                    .Add("texto", GetType(System.String))
                    .Add("stv_code", GetType(System.String))
                    .Add("stv_text", GetType(System.String))
                End With
                For Each roRowSel As TipoServ In lstSysTipoServ
                    If aValues Is Nothing OrElse Array.IndexOf(aValues, roRowSel.stv_id) > -1 Then _
            .Rows.Add(roRowSel.stv_id, roRowSel.stv_text, roRowSel.stv_code, roRowSel.stv_text)
                Next
            End With
            Return roDatatable
        End Function
        ''' <summary>
        ''' List.Find over a structure list returns a default TipoServ when nothing matches, so an
        ''' unknown id gives Nothing instead of an exception; with duplicate ids the first in list
        ''' order wins.
        ''' </summary>
        Public Function M_GetText(stv_id As Byte) As String
            Return lstSysTipoServ.Find(Function(x) x.stv_id = stv_id).stv_text
        End Function
        Public Function M_GetCode(stv_id As Byte) As String
            Return lstSysTipoServ.Find(Function(x) x.stv_id = stv_id).stv_code
        End Function
        ''' <summary>
        ''' Matches the code exactly and case-sensitively against the trimmed stored codes, so a
        ''' padded argument finds nothing; a miss returns 0 from the default structure.
        ''' </summary>
        Public Function M_GetValue(tipo As String) As Byte
            Return lstSysTipoServ.Find(Function(x) x.stv_code = tipo).stv_id
        End Function
    End Class
    Public Class SysTipoExen
        ''' <summary>
        ''' Named ids for entries of Sys_TipoExen; filtering and lookups by these values depend on
        ''' the table holding the same ids.
        ''' </summary>
        Public Const valNoExenta As Byte = 1
        Public Const valNoExentaInvSujPasivo As Byte = 2
        Public Const valNoExentaConSinInvSujPasivo As Byte = 3
        Public Const valExentaArt20 As Byte = 4
        Public Const valExentaArt21 As Byte = 5
        Public Const valExentaArt22 As Byte = 6
        Public Const valExentaArt24 As Byte = 7
        Public Const valExentaArt25 As Byte = 8
        Public Const valExentaOtros As Byte = 9
        Public Structure TipoExento
            Public Property sts_id As Byte
            Public Property sts_code As String
            Public Property sts_text As String
        End Structure
        Public Property lstSysTipoExento As New List(Of TipoExento)
        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            ' Same loading rules as the other classes: byte id, non-null code and text, trailing
            ' spaces trimmed.
            For Each roRowSel As DataRow In oData.M_DBSQLExec("select sts_id, sts_code, sts_text from Sys_TipoExen", "TMP_TIPOEXENTO", False, False, Nothing).Rows
                lstSysTipoExento.Add(New TipoExento With {.sts_id = roRowSel.Field(Of Byte)(0),
                          .sts_code = roRowSel.Field(Of String)(1).TrimEnd,
                          .sts_text = roRowSel.Field(Of String)(2).TrimEnd
                      })
            Next
            ' Replaces the list with a copy sorted by text, so M_GetDatatable emits rows
            ' alphabetically and Find settles duplicate ids or codes in that order; OrderBy is
            ' stable, so equal texts keep query order.
            lstSysTipoExento = lstSysTipoExento.OrderBy(Function(x) x.sts_text).ToList()
        End Sub
        ''' <summary>
        ''' Rows come out in the sorted text order set by the constructor; aValues only filters and
        ''' never reorders, e.g. {valExentaArt21, valExentaArt20} returns ids 5 and 4 in text order,
        ''' not array order.
        ''' </summary>
        Public Function M_GetDatatable(Optional aValues() As Byte = Nothing) As DataTable
            Dim roDatatable As New DataTable("TMP_TIPOEXENTO")
            With roDatatable
                With .Columns
                    .Add("sts_id", GetType(System.Byte))
                    .Add("texto", GetType(System.String))
                    .Add("sts_code", GetType(System.String))
                    .Add("sts_text", GetType(System.String))
                End With
                For Each roRowSel As TipoExento In lstSysTipoExento
                    If aValues Is Nothing OrElse Array.IndexOf(aValues, roRowSel.sts_id) > -1 Then _
            .Rows.Add(roRowSel.sts_id, roRowSel.sts_text, roRowSel.sts_code, roRowSel.sts_text)
                Next
            End With
            Return roDatatable
        End Function
        ''' <summary>
        ''' An unknown id falls through to the default structure and returns Nothing.
        ''' </summary>
        Public Function M_GetText(sts_id As Byte) As String
            Return lstSysTipoExento.Find(Function(x) x.sts_id = sts_id).sts_text
        End Function
        Public Function M_GetCode(sts_id As Byte) As String
            Return lstSysTipoExento.Find(Function(x) x.sts_id = sts_id).sts_code
        End Function
        ''' <summary>
        ''' A code with no match returns 0, a value none of the named constants uses, so callers can
        ''' tell a miss from a real id.
        ''' </summary>
        Public Function M_GetValue(tipo As String) As Byte
            Return lstSysTipoExento.Find(Function(x) x.sts_code = tipo).sts_id
        End Function
    End Class
    Public Class SysTipoOpIn
        Public Const valEnvioRecepcion As Byte = 1
        Public Const valTrasferencia As Byte = 2
        Public Structure TipoOpIn
            Public Property stz_id As Byte
            Public Property stz_code As String
            Public Property stz_text As String
        End Structure
        ''' <summary>
        ''' Filled by the constructor in query order; nothing here sorts it.
        ''' </summary>
        Public Property lstSysTipoOpIn As New List(Of TipoOpIn)
        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            For Each roRowSel As DataRow In oData.M_DBSQLExec("select stz_id, stz_code, stz_text from Sys_TipoOpIn", "TMP_TIPOOPIN", False, False, Nothing).Rows
                lstSysTipoOpIn.Add(New TipoOpIn With {.stz_id = roRowSel.Field(Of Byte)(0),
                          .stz_code = roRowSel.Field(Of String)(1).TrimEnd,
                          .stz_text = roRowSel.Field(Of String)(2).TrimEnd
                      })
            Next
        End Sub
        ''' <summary>
        ''' Unlike the service, exemption and insurance classes, this version takes no filter and
        ''' always copies the whole list.
        ''' </summary>
        Public Function M_GetDatatable() As DataTable
            Dim roDatatable As New DataTable("TMP_TIPOOPIN")
            With roDatatable
                With .Columns
                    .Add("stz_id", GetType(System.Byte))
                    .Add("texto", GetType(System.String))
                    .Add("stz_code", GetType(System.String))
                    .Add("stz_text", GetType(System.String))
                End With
                For Each roRowSel As TipoOpIn In lstSysTipoOpIn
                    .Rows.Add(roRowSel.stz_id, roRowSel.stz_text, roRowSel.stz_code, roRowSel.stz_text)
                Next
            End With
            Return roDatatable
        End Function
        ''' <summary>
        ''' Returns Nothing for an id that is not in the list.
        ''' </summary>
        Public Function M_GetText(stz_id As Byte) As String
            Return lstSysTipoOpIn.Find(Function(x) x.stz_id = stz_id).stz_text
        End Function
        Public Function M_GetCode(stz_id As Byte) As String
            Return lstSysTipoOpIn.Find(Function(x) x.stz_id = stz_id).stz_code
        End Function
        ''' <summary>
        ''' Returns 0 when no stored code equals the argument exactly.
        ''' </summary>
        Public Function M_GetValue(tipo As String) As Byte
            Return lstSysTipoOpIn.Find(Function(x) x.stz_code = tipo).stz_id
        End Function
    End Class
    Public Class SysTipoDecl
        Public Const valDeclarante As Byte = 1
        Public Const valRemitente As Byte = 2
        Public Structure TipoDecl
            Public Property stl_id As Byte
            Public Property stl_code As String
            Public Property stl_text As String
        End Structure
        ''' <summary>
        ''' Filled by the constructor in query order and shared by all the lookup methods below.
        ''' </summary>
        Public Property lstSysTipoDecl As New List(Of TipoDecl)
        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            For Each roRowSel As DataRow In oData.M_DBSQLExec("select stl_id, stl_code, stl_text from Sys_TipoDecl", "TMP_TIPODECL", False, False, Nothing).Rows
                lstSysTipoDecl.Add(New TipoDecl With {.stl_id = roRowSel.Field(Of Byte)(0),
                          .stl_code = roRowSel.Field(Of String)(1).TrimEnd,
                          .stl_text = roRowSel.Field(Of String)(2).TrimEnd
                      })
            Next
        End Sub
        ''' <summary>
        ''' Takes no filter and copies every entry, with texto duplicating stl_text for display.
        ''' </summary>
        Public Function M_GetDatatable() As DataTable
            Dim roDatatable As New DataTable("TMP_TIPODECL")
            With roDatatable
                With .Columns
                    .Add("stl_id", GetType(System.Byte))
                    .Add("texto", GetType(System.String))
                    .Add("stl_code", GetType(System.String))
                    .Add("stl_text", GetType(System.String))
                End With
                For Each roRowSel As TipoDecl In lstSysTipoDecl
                    .Rows.Add(roRowSel.stl_id, roRowSel.stl_text, roRowSel.stl_code, roRowSel.stl_text)
                Next
            End With
            Return roDatatable
        End Function
        ''' <summary>
        ''' An id not in the list yields the default structure, so the result is Nothing.
        ''' </summary>
        Public Function M_GetText(stl_id As Byte) As String
            Return lstSysTipoDecl.Find(Function(x) x.stl_id = stl_id).stl_text
        End Function
        Public Function M_GetCode(stl_id As Byte) As String
            Return lstSysTipoDecl.Find(Function(x) x.stl_id = stl_id).stl_code
        End Function
        ''' <summary>
        ''' Exact, case-sensitive match on the trimmed code; a miss returns 0.
        ''' </summary>
        Public Function M_GetValue(tipo As String) As Byte
            Return lstSysTipoDecl.Find(Function(x) x.stl_code = tipo).stl_id
        End Function
    End Class
    Public Class SysTipoSeg
        ''' <summary>
        ''' Named ids for entries of Sys_TipoSeg, usable as filter values or lookup keys.
        ''' </summary>
        Public Const valIndemnizaciones As Byte = 1
        Public Const valPrimas As Byte = 2
        Public Structure TipoSeguro
            Public Property stu_id As Byte
            Public Property stu_code As String
            Public Property stu_text As String
        End Structure
        Public Property lstSysTipoSeguro As New List(Of TipoSeguro)
        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            For Each roRowSel As DataRow In oData.M_DBSQLExec("select stu_id, stu_code, stu_text from Sys_TipoSeg", "TMP_TIPOSEGURO", False, False, Nothing).Rows
                lstSysTipoSeguro.Add(New TipoSeguro With {.stu_id = roRowSel.Field(Of Byte)(0),
                          .stu_code = roRowSel.Field(Of String)(1).TrimEnd,
                          .stu_text = roRowSel.Field(Of String)(2).TrimEnd
                      })
            Next
            ' Sorts by text after loading, so table output and Find order follow the text order
            ' rather than query order.
            lstSysTipoSeguro = lstSysTipoSeguro.OrderBy(Function(x) x.stu_text).ToList()
        End Sub
        ''' <summary>
        ''' With aValues Nothing every entry is copied; otherwise ids are checked one by one with
        ''' Array.IndexOf, e.g. {valPrimas} keeps only the row with id 2.
        ''' </summary>
        Public Function M_GetDatatable(Optional aValues() As Byte = Nothing) As DataTable
            Dim roDatatable As New DataTable("TMP_TIPOSEGURO")
            With roDatatable
                With .Columns
                    .Add("stu_id", GetType(System.Byte))
                    .Add("texto", GetType(System.String))
                    .Add("stu_code", GetType(System.String))
                    .Add("stu_text", GetType(System.String))
                End With
                For Each roRowSel As TipoSeguro In lstSysTipoSeguro
                    If aValues Is Nothing OrElse Array.IndexOf(aValues, roRowSel.stu_id) > -1 Then _
            .Rows.Add(roRowSel.stu_id, roRowSel.stu_text, roRowSel.stu_code, roRowSel.stu_text)
                Next
            End With
            Return roDatatable
        End Function
        ''' <summary>
        ''' Returns Nothing when the id is not in the list.
        ''' </summary>
        Public Function M_GetText(stu_id As Byte) As String
            Return lstSysTipoSeguro.Find(Function(x) x.stu_id = stu_id).stu_text
        End Function
        Public Function M_GetCode(stu_id As Byte) As String
            Return lstSysTipoSeguro.Find(Function(x) x.stu_id = stu_id).stu_code
        End Function
        ''' <summary>
        ''' Returns 0 when the code is not found; with duplicate codes, the entry whose text sorts
        ''' first wins.
        ''' </summary>
        Public Function M_GetValue(tipo As String) As Byte
            Return lstSysTipoSeguro.Find(Function(x) x.stu_code = tipo).stu_id
        End Function
    End Class
End Namespace
