' Five lookup classes each read a three-column system table (a byte id, a code and a text) once in
' their constructor through oData.M_DBSQLExec and keep the rows as a list of small structures.
' After construction, every lookup runs against that in-memory list, so table changes are not seen
' until a new instance is built. M_GetText and M_GetCode map an id to its text or code, M_GetValue
' maps a code back to its id, and M_GetDatatable rebuilds a DataTable from the list. Byte
' constants on four of the classes match the id type of their table.
Namespace SysTipos
    ''' <summary>
    ''' Tipos
    ''' </summary>
    Public Class SysTipoInm
        ''' <summary>
        ''' One row of Sys_TipoInm. The constructor stores code and text with trailing spaces
        ''' already removed, so lookups by code must use the trimmed form.
        ''' </summary>
        Public Structure TipoInm
            Public Property sti_id As Byte
            Public Property sti_code As String
            Public Property sti_text As String
        End Structure
        ''' <summary>
        ''' Filled only by the constructor, in the order the query returns rows. The setter is
        ''' public, so a caller that replaces or edits the list changes what every lookup and
        ''' M_GetDatatable return.
        ''' </summary>
        Public Property lstSysTipoInm As Generic.List(Of TipoInm)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            lstSysTipoInm = New System.Collections.Generic.List(Of TipoInm)

            ' Every returned row becomes one entry. Field(Of Byte) throws if column 0 is NULL or
            ' not stored as a byte, and a NULL code or text makes TrimEnd throw a
            ' NullReferenceException, so one such row stops construction.
            For Each oDr As System.Data.DataRow In oData.M_DBSQLExec("select sti_id, sti_code, sti_text from Sys_TipoInm", "TMP_TIPOINM", False, False, Nothing).Rows
                lstSysTipoInm.Add(New TipoInm With {.sti_id = oDr.Field(Of Global.System.Byte)(0),
                                                    .sti_code = oDr.Field(Of Global.System.String)(1).TrimEnd,
                                                    .sti_text = oDr.Field(Of Global.System.String)(2).TrimEnd
                                                    })
            Next
        End Sub

        Public Function M_GetDatatable() As System.Data.DataTable
            Dim oTable As New System.Data.DataTable("TMP_TIPOINM")
            With oTable
                .Columns.Add("sti_id", GetType(System.Byte))
                ' The texto column repeats sti_text. Each of the five classes builds its table
                ' with a column of this same name next to its own prefixed columns.
                .Columns.Add("texto", GetType(System.String))
                .Columns.Add("sti_code", GetType(System.String))
                .Columns.Add("sti_text", GetType(System.String))
            End With
            For Each iTipoInm As TipoInm In lstSysTipoInm
                ' Values are passed in column order: id, then text for texto, then code, then text
                ' again.
                oTable.Rows.Add(iTipoInm.sti_id, iTipoInm.sti_text, iTipoInm.sti_code, iTipoInm.sti_text)
            Next
            Return oTable
        End Function
        Public Function M_GetText(ByVal sti_id As Byte) As String
            ' List.Find returns the first match. For an id that is not in the list it returns a
            ' default structure, so the result is Nothing rather than an exception.
            Return lstSysTipoInm.Find(Function(x) x.sti_id = sti_id).sti_text
        End Function
        Public Function M_GetCode(ByVal sti_id As Byte) As String
            Return lstSysTipoInm.Find(Function(x) x.sti_id = sti_id).sti_code
        End Function
        Public Function M_GetValue(ByVal tipo As String) As Byte
            ' The comparison is against the trimmed codes, so an argument with trailing spaces is
            ' not found. In that case the default structure's id 0 is returned, which cannot be
            ' told apart from a real row whose id is 0.
            Return lstSysTipoInm.Find(Function(x) x.sti_code = tipo).sti_id
        End Function
    End Class

    ''' <summary>
    ''' Tipos
    ''' </summary>
    Public Class SysTipoNoSuj
        Public Const valArt7_14 As Byte = 1
        Public Const valNoTAI As Byte = 2
        ''' <summary>
        ''' M_GetValue prepends this to codes of a single character.
        ''' </summary>
        Private Const chrPrefix As Char = "N"c

        Public Structure TipoNoSuj
            Public Property stn_id As Byte
            Public Property stn_code As String
            Public Property stn_text As String
        End Structure
        Public Property lstSysTipoNoSuj As Generic.List(Of TipoNoSuj)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            lstSysTipoNoSuj = New System.Collections.Generic.List(Of TipoNoSuj)

            ' This loads the same way as SysTipoInm, with the same failure on NULL values, from
            ' Sys_TipoNoSuj.
            For Each oDr As System.Data.DataRow In oData.M_DBSQLExec("select stn_id, stn_code, stn_text from Sys_TipoNoSuj", "TMP_TIPONOSUJ", False, False, Nothing).Rows
                lstSysTipoNoSuj.Add(New TipoNoSuj With {.stn_id = oDr.Field(Of Global.System.Byte)(0),
                                                    .stn_code = oDr.Field(Of Global.System.String)(1).TrimEnd,
                                                    .stn_text = oDr.Field(Of Global.System.String)(2).TrimEnd
                                                    })
            Next
        End Sub

        Public Function M_GetDatatable() As System.Data.DataTable
            ' The table is named TMP_TIPOSUJ, while the query result above is named TMP_TIPONOSUJ.
            ' Code that finds this table by name must use TMP_TIPOSUJ.
            Dim oTable As New System.Data.DataTable("TMP_TIPOSUJ")
            With oTable
                .Columns.Add("stn_id", GetType(System.Byte))
                .Columns.Add("texto", GetType(System.String))
                .Columns.Add("stn_code", GetType(System.String))
                .Columns.Add("stn_text", GetType(System.String))
            End With
            For Each iTipoNoSuj As TipoNoSuj In lstSysTipoNoSuj
                oTable.Rows.Add(iTipoNoSuj.stn_id, iTipoNoSuj.stn_text, iTipoNoSuj.stn_code, iTipoNoSuj.stn_text)
            Next
            Return oTable
        End Function
        Public Function M_GetText(ByVal stn_id As Byte) As String
            ' An unknown id yields Nothing through the default structure, and with duplicate ids
            ' the first loaded row wins.
            Return lstSysTipoNoSuj.Find(Function(x) x.stn_id = stn_id).stn_text
        End Function
        Public Function M_GetCode(ByVal stn_id As Byte) As String
            Return lstSysTipoNoSuj.Find(Function(x) x.stn_id = stn_id).stn_code
        End Function
        ''' <summary>
        ''' A one-character argument is taken as a code without its prefix, so "1" becomes "N1"
        ''' before the search, while longer codes are searched as given. An empty string is left
        ''' unchanged and falls through to the 0 returned for no match, and Nothing makes
        ''' tipo.Length throw.
        ''' </summary>
        Public Function M_GetValue(ByVal tipo As String) As Byte
            '20171006: Se mete prefijo para busqueda de código
            If tipo.Length = 1 Then tipo = chrPrefix & tipo
            Return lstSysTipoNoSuj.Find(Function(x) x.stn_code = tipo).stn_id
        End Function
    End Class

    ''' <summary>
    ''' Tipos
    ''' </summary>
    Public Class SysTipoOp
        ''' <summary>
        ''' Sixteen id constants run from 1 to 16. Constants are compiled into the calling code, so
        ''' they must stay in step with the sto_id values stored in Sys_TipoOp.
        ''' </summary>
        Public Const valOperacionRegimenComun As Byte = 1
        Public Const valExportacion As Byte = 2
        Public Const valOperacionesArte As Byte = 3
        Public Const valRegimenOro As Byte = 4
        Public Const valRegimenAgenciasViajes As Byte = 5
        Public Const valRegimeEntidadesIVANivelAvanzado As Byte = 6
        Public Const valRegimenCriterioCaja As Byte = 7
        Public Const valOperacionesIPSIIGIC As Byte = 8
        Public Const valFacturacionAgenciasViajeMediadoras As Byte = 9
        Public Const valCobrosTerceros As Byte = 10
        Public Const valOperacionesArrendamientoSujetasRetencion As Byte = 11
        Public Const valOperacionesArrendamientoNoSujetosRetencion As Byte = 12
        Public Const valOperacionesArrendamientoSujetasNoSujetasRetencion As Byte = 13
        Public Const valFacturaIvaPendienteDestinoAdmon As Byte = 14
        Public Const valFacturaIVApendienteSucesivo As Byte = 15
        Public Const valPrimerSemestre2017 As Byte = 16

        Public Structure TipoOp
            Public Property sto_id As Byte
            Public Property sto_code As String
            Public Property sto_text As String
        End Structure
        Public Property lstSysTipoOp As Generic.List(Of TipoOp)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            lstSysTipoOp = New System.Collections.Generic.List(Of TipoOp)

            ' The load works as in SysTipoInm: one list entry per row, with code and text trimmed
            ' at the end.
            For Each oDr As System.Data.DataRow In oData.M_DBSQLExec("select sto_id, sto_code, sto_text from Sys_TipoOp", "TMP_TIPOOP", False, False, Nothing).Rows
                lstSysTipoOp.Add(New TipoOp With {.sto_id = oDr.Field(Of Global.System.Byte)(0),
                                                    .sto_code = oDr.Field(Of Global.System.String)(1).TrimEnd,
                                                    .sto_text = oDr.Field(Of Global.System.String)(2).TrimEnd
                                                    })
            Next
        End Sub

        Public Function M_GetDatatable() As System.Data.DataTable
            ' The column layout is id, texto, code, text, the same as in the other four classes.
            Dim oTable As New System.Data.DataTable("TMP_TIPOOP")
            With oTable
                .Columns.Add("sto_id", GetType(System.Byte))
                .Columns.Add("texto", GetType(System.String))
                .Columns.Add("sto_code", GetType(System.String))
                .Columns.Add("sto_text", GetType(System.String))
            End With
            For Each iTipoOp As TipoOp In lstSysTipoOp
                oTable.Rows.Add(iTipoOp.sto_id, iTipoOp.sto_text, iTipoOp.sto_code, iTipoOp.sto_text)
            Next
            Return oTable
        End Function
        Public Function M_GetText(ByVal sto_id As Byte) As String
            Return lstSysTipoOp.Find(Function(x) x.sto_id = sto_id).sto_text
        End Function
        Public Function M_GetCode(ByVal sto_id As Byte) As String
            ' For an unknown id the default structure gives Nothing, not an empty string.
            Return lstSysTipoOp.Find(Function(x) x.sto_id = sto_id).sto_code
        End Function
        Public Function M_GetValue(ByVal tipo As String) As Byte
            ' No prefix is added here, unlike SysTipoNoSuj.M_GetValue. An unmatched code returns
            ' 0.
            Return lstSysTipoOp.Find(Function(x) x.sto_code = tipo).sto_id
        End Function
    End Class

    ''' <summary>
    ''' Tipos
    ''' </summary>
    Public Class SysTipoOpRe
        ''' <summary>
        ''' These fourteen constants, 1 to 14, belong to Sys_TipoOpRe and not to Sys_TipoOp. For
        ''' example, id 2 is valCompensacionesREAGYP here but valExportacion in SysTipoOp, so the
        ''' constants must not be mixed between the two classes.
        ''' </summary>
        Public Const valOperacionRegimenComun As Byte = 1
        Public Const valCompensacionesREAGYP As Byte = 2
        Public Const valOperacionesArte As Byte = 3
        Public Const valRegimenOro As Byte = 4
        Public Const valRegimenAgenciasViajes As Byte = 5
        Public Const valRegimeEntidadesIVANivelAvanzado As Byte = 6
        Public Const valRegimenCriterioCaja As Byte = 7
        Public Const valOperacionesIPSIIGIC As Byte = 8
        Public Const valAdquisicionesIntracomunitarias As Byte = 9
        Public Const valCompraAgenciaViajes As Byte = 10
        Public Const valFacturacionAgenciasViajeMediadoras As Byte = 11
        Public Const valOperacionesArrendamientoLocalNegocio As Byte = 12
        Public Const valImportacionSinDUA As Byte = 13
        Public Const valPrimerSemestre2017 As Byte = 14

        Public Structure TipoOpRe
            Public Property stp_id As Byte
            Public Property stp_code As String
            Public Property stp_text As String
        End Structure
        Public Property lstSysTipoOpRe As Generic.List(Of TipoOpRe)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            lstSysTipoOpRe = New System.Collections.Generic.List(Of TipoOpRe)

            ' Rows from Sys_TipoOpRe fill the list in query order. A NULL in any of the three
            ' columns stops construction.
            For Each oDr As System.Data.DataRow In oData.M_DBSQLExec("select stp_id, stp_code, stp_text from Sys_TipoOpRe", "TMP_TIPOOPRE", False, False, Nothing).Rows
                lstSysTipoOpRe.Add(New TipoOpRe With {.stp_id = oDr.Field(Of Global.System.Byte)(0),
                                                    .stp_code = oDr.Field(Of Global.System.String)(1).TrimEnd,
                                                    .stp_text = oDr.Field(Of Global.System.String)(2).TrimEnd
                                                    })
            Next
        End Sub

        Public Function M_GetDatatable() As System.Data.DataTable
            Dim oTable As New System.Data.DataTable("TMP_TIPOOPRE")
            With oTable
                .Columns.Add("stp_id", GetType(System.Byte))
                .Columns.Add("texto", GetType(System.String))
                .Columns.Add("stp_code", GetType(System.String))
                .Columns.Add("stp_text", GetType(System.String))
            End With
            For Each iTipoOpRe As TipoOpRe In lstSysTipoOpRe
                ' The text fills both texto and stp_text.
                oTable.Rows.Add(iTipoOpRe.stp_id, iTipoOpRe.stp_text, iTipoOpRe.stp_code, iTipoOpRe.stp_text)
            Next
            Return oTable
        End Function
        Public Function M_GetText(ByVal stp_id As Byte) As String
            Return lstSysTipoOpRe.Find(Function(x) x.stp_id = stp_id).stp_text
        End Function
        Public Function M_GetCode(ByVal stp_id As Byte) As String
            ' Find stops at the first row with this id, and a missing id returns Nothing.
            Return lstSysTipoOpRe.Find(Function(x) x.stp_id = stp_id).stp_code
        End Function
        Public Function M_GetValue(ByVal tipo As String) As Byte
            ' The argument must match a trimmed code exactly. Otherwise the result is 0, which is
            ' not one of the constants 1 to 14.
            Return lstSysTipoOpRe.Find(Function(x) x.stp_code = tipo).stp_id
        End Function
    End Class

    ''' <summary>
    ''' Tipos
    ''' </summary>
    Public Class SysTipoRec
        ''' <summary>
        ''' Two id constants for Sys_TipoRec rows. For example, M_GetCode(valSustitucion) returns
        ''' the code of the row whose id is 1.
        ''' </summary>
        Public Const valSustitucion As Byte = 1
        Public Const valDiferencias As Byte = 2

        Public Structure TipoRec
            Public Property str_id As Byte
            Public Property str_code As String
            Public Property str_text As String
        End Structure
        Public Property lstSysTipoRec As Generic.List(Of TipoRec)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            lstSysTipoRec = New System.Collections.Generic.List(Of TipoRec)

            ' As in the other classes, each row is read by column position 0, 1 and 2, so the
            ' select list must keep that order.
            For Each oDr As System.Data.DataRow In oData.M_DBSQLExec("select str_id, str_code, str_text from Sys_TipoRec", "TMP_TIPOREC", False, False, Nothing).Rows
                lstSysTipoRec.Add(New TipoRec With {.str_id = oDr.Field(Of Global.System.Byte)(0),
                                                    .str_code = oDr.Field(Of Global.System.String)(1).TrimEnd,
                                                    .str_text = oDr.Field(Of Global.System.String)(2).TrimEnd
                                                    })
            Next
        End Sub

        Public Function M_GetDatatable() As System.Data.DataTable
            Dim oTable As New System.Data.DataTable("TMP_TIPOREC")
            With oTable
                .Columns.Add("str_id", GetType(System.Byte))
                .Columns.Add("texto", GetType(System.String))
                .Columns.Add("str_code", GetType(System.String))
                .Columns.Add("str_text", GetType(System.String))
            End With
            For Each iTipoRec As TipoRec In lstSysTipoRec
                ' The values follow the column order id, texto, code, text.
                oTable.Rows.Add(iTipoRec.str_id, iTipoRec.str_text, iTipoRec.str_code, iTipoRec.str_text)
            Next
            Return oTable
        End Function
        Public Function M_GetText(ByVal str_id As Byte) As String
            ' An id with no row gives Nothing through the default structure.
            Return lstSysTipoRec.Find(Function(x) x.str_id = str_id).str_text
        End Function
        Public Function M_GetCode(ByVal str_id As Byte) As String
            Return lstSysTipoRec.Find(Function(x) x.str_id = str_id).str_code
        End Function
        Public Function M_GetValue(ByVal tipo As String) As Byte
            ' The full stored code must be passed, because nothing is prefixed here. A miss
            ' returns 0.
            Return lstSysTipoRec.Find(Function(x) x.str_code = tipo).str_id
        End Function
    End Class

End Namespace
