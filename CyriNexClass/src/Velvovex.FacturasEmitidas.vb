Imports System.Data.Odbc
Imports System.Environment
Imports System.Web
Imports BrisaNex
Imports ET_System
Imports LumenWorks.Framework.IO.Csv
Imports System.Data.SqlClient


Partial Public Module Interfaces

    Partial Public Class Velvovex
        Inherits InxFacturas

        ''' <summary>
        ''' Header query. The code reads columns 0, 1, 2, 3, 6, 7, 8, 12 and 13 by fixed position
        ''' and the rest by name, so a reordered SELECT list breaks the fixed positions. The inner
        ''' joins keep only invoices linked with ds2_tipo = 1 to a batch with eds_siipen = 1, and
        ''' only those whose series exists in tab_2 table 3020. An invoice linked to several such
        ''' batches returns one row per link.
        ''' </summary>
        Private Const sqlFacturasEmitidas As String = "SELECT dbo.fact1.f1f_id, Serie.tb2_texto, dbo.fact1.f1f_numero, dbo.fact1.f1f_fecha, dbo.fact1.f1f_base, dbo.fact1.f1f_anulad, dbo.Cliente.cli_nombre, dbo.Cliente.cli_nif, dbo.Pais.pai_ccod, dbo.fact1.f1f_f1f_re, dbo.fact1.f1f_rectif, dbo.fact1.f1f_003026, dbo.fact1.f1f_billin, dbo.fact1.f1f_dcrea, EDI_ENVI_ALVIRIO.eds_id, dbo.cia.cia_numfac, dbo.cia.cia_303tip, dbo.Pais.pai_tipo, dbo.Cliente2.cli_NoRoi, dbo.fact1.f1f_iva, dbo.fact1.f1f_reclam " &
"FROM dbo.fact1 INNER JOIN dbo.Cia ON dbo.fact1.f1f_cia_id = dbo.Cia.cia_id Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.fact1.f1f_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo = 1 Inner join EDI_ENVI_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_eds_id = EDI_ENVI_ALVIRIO.eds_id and EDI_ENVI_ALVIRIO.eds_siipen = 1 " &
"INNER JOIN dbo.Cliente ON dbo.Fact1.f1f_cli_id = dbo.Cliente.cli_id INNER JOIN dbo.Cliente2 ON dbo.Cliente.cli_id = dbo.Cliente2.cli_id INNER JOIN dbo.Pais ON dbo.Cliente.cli_pai_id = dbo.Pais.pai_id INNER JOIN dbo.tab_2 AS Serie ON dbo.fact1.f1f_q_seri = Serie.tb2_codigo AND Serie.tb2_tb1_id = 3020 WHERE dbo.cia.cia_nif = @locianif " &
"and EDI_ENVI_ALVIRIO.eds_tipo = 0"

        ''' <summary>
        ''' Tax-line query: sums the base of lines with f1l_excsii = 0 per invoice, tax code, line
        ''' type, concept category and property data. The Q_340_Prop join is a left join, so the
        ''' q34_ columns can be NULL, and the reader tests them with IsDBNull. There is no ORDER BY,
        ''' so rows of one invoice need not be adjacent.
        ''' </summary>
        Private Const sqlFacturasEmitidasIva As String = "SELECT dbo.Faclin1.f1l_f1f_id, dbo.Faclin1.f1l_qiv_id, dbo.Faclin1.f1l_003004, dbo.Fac_Conc.fco_catego, dbo.Faclin1.f1l_003025, dbo.Faclin1.f1l_003022, dbo.Faclin1.f1l_igic, dbo.fact1.f1f_nBien, dbo.Q_340_Prop.q34_003023, dbo.Q_340_Prop.q34_nvalsii, dbo.Q_340_Prop.q34_cvalsii, sum(dbo.Faclin1.f1l_base) as base " &
"FROM dbo.Faclin1 Inner join dbo.Fact1 on dbo.Faclin1.f1l_f1f_id = dbo.Fact1.f1f_id and dbo.Faclin1.f1l_excsii = 0 " &
"Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.fact1.f1f_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo = 1 Inner join EDI_ENVI_ALVIRIO on ds2_eds_id = eds_id and eds_siipen = 1 " &
"inner join dbo.Cia ON dbo.fact1.f1f_cia_id = dbo.Cia.cia_id inner join dbo.Fac_Conc on dbo.Faclin1.f1l_fco_id = dbo.Fac_Conc.fco_id left outer join dbo.Q_340_Prop on dbo.Q_340_Prop.q34_x_id = dbo.Faclin1.f1l_id and dbo.Q_340_Prop.q34_001014 = 4 " &
"WHERE dbo.cia.cia_nif = @locianif " &
"and EDI_ENVI_ALVIRIO.eds_tipo = 0 " &
"group by dbo.Faclin1.f1l_f1f_id, dbo.Faclin1.f1l_qiv_id, dbo.Faclin1.f1l_003004, dbo.Fac_Conc.fco_catego, dbo.Faclin1.f1l_003025, dbo.Faclin1.f1l_003022, dbo.Faclin1.f1l_igic, dbo.fact1.f1f_nBien, dbo.Q_340_Prop.q34_003023, dbo.Q_340_Prop.q34_nvalsii, dbo.Q_340_Prop.q34_cvalsii"

        ''' <summary>
        ''' Single-invoice lookup used to describe a rectified invoice. Columns 1 and 2 (series and
        ''' number) are read by position.
        ''' </summary>
        Private Const sqlFacturaEmitida As String = "SELECT dbo.fact1.f1f_id, Serie.tb2_texto, dbo.fact1.f1f_numero, dbo.fact1.f1f_fecha, dbo.fact1.f1f_base, dbo.fact1.f1f_iva, dbo.cia.cia_numfac, " &
"dbo.fact1.f1f_dCrea FROM dbo.fact1 INNER JOIN dbo.tab_2 AS Serie ON dbo.fact1.f1f_q_seri = Serie.tb2_codigo AND Serie.tb2_tb1_id = 3020 INNER JOIN dbo.Cia ON dbo.fact1.f1f_cia_id = dbo.Cia.cia_id where dbo.fact1.f1f_id = @lof1fid"
        ''' <summary>
        ''' Reads the headers into lstFacturasEmitidas in two passes. The first pass builds every
        ''' header and queues the rectified-invoice ids. The second pass runs only after the first
        ''' reader is closed and reuses the same command with the single-invoice query.
        ''' </summary>
        Private Sub GetFacturasEmitidasCab(ByRef oConn As OdbcConnection)
            ' ODBC uses positional "?" markers, so the named placeholder is replaced and exactly
            ' one parameter is bound in its place.
            Dim cm As OdbcCommand = New OdbcCommand(sqlFacturasEmitidas.Replace("@locianif", "?"), oConn)
            cm.Parameters.Clear()
            cm.Parameters.AddRange(New OdbcParameter() {New OdbcParameter("", OdbcType.Char)})
            cm.Parameters(0).Value = oDatosEmpresa.acy_code
            Dim dr As OdbcDataReader
            Try

                ' On failure the reader is left as Nothing and the exception is logged here, so
                ' the final Else branch only adds P_Data2's message when that message is not
                ' empty.
                dr = cm.ExecuteReader()
            Catch ex As Exception
                P_HayError = True
                dr = Nothing
                NewMessage(ex.ToString, EventLogEntryType.Error)
            End Try
            If Not dr Is Nothing Then
                'Obtenemos los datos de las factuas emitidas
                Dim lstRect As New List(Of FacturaRect)
                If dr.HasRows Then
                    ' Column positions default to 0 when a name is not in the result. The loop
                    ' below fills them from the actual column names.
                    Dim nIdNumFac As Integer
                    Dim nIdEdsId As Integer
                    Dim nIdSTF As Integer
                    Dim nIdF1TRec As Integer
                    Dim nBaseImp As Integer
                    Dim nCuota As Integer
                    Dim nCia_303tip As Integer
                    Dim nPai_Tipo As Integer
                    Dim nCli_RoIBajo As Integer
                    Dim nf1fRecLite As Integer
                    For i = 0 To dr.FieldCount - 1
                        Select Case dr.GetName(i).ToLower
                            Case "f1f_003026" : nIdSTF = i
                            Case "f1f_f1f_re" : nIdF1TRec = i
                            Case "eds_id" : nIdEdsId = i
                            Case "cia_numfac" : nIdNumFac = i
                            Case "cia_303tip" : nCia_303tip = i
                            Case "pai_tipo" : nPai_Tipo = i
                            Case "cli_noroi" : nCli_RoIBajo = i
                            Case "f1f_base" : nBaseImp = i
                            Case "f1f_iva" : nCuota = i
                            Case "f1f_reclam" : nf1fRecLite = i
                        End Select
                    Next
                    Dim NumeroES As String
                    Dim recTipo As Byte
                    ' Small integer columns are read as values and converted with CByte: once a
                    ' later column has been read, the ODBC reader returns the earlier ones in the
                    ' driver's type (smallint on PostgreSQL, tinyint only on SQL Server), which
                    ' GetByte refuses.
                    Do While dr.Read
                        Dim oEmitida As Facturas.Emitida
                        If P_Cancel = True Then Exit Do

                        ' When cia_numfac is false the number is the series text plus the number,
                        ' e.g. "A" and "123" give "A123". When it is true the number is used
                        ' alone.
                        If CBool(dr(nIdNumFac)) = False Then
                            NumeroES = String.Concat(dr.GetString(1).TrimEnd, dr.GetString(2).TrimEnd)
                        Else
                            NumeroES = dr.GetString(2).TrimEnd
                        End If

                        ' The recipient type becomes 1 only when cli_NoRoi is not 1 and pai_tipo
                        ' is 1. Every other case gives 5.
                        If CByte(dr(nCli_RoIBajo)) = 1 Then
                            recTipo = 5
                        ElseIf CByte(dr(nPai_Tipo)) = 1 Then
                            recTipo = 1
                        Else
                            recTipo = 5
                        End If
                        ' ife_id is a 1-based sequence within the list, and it is the key that
                        ' lstRect uses later. ife_faccon copies the number already set on the new
                        ' object, so it keeps this value even if ife_eminum is replaced below. The
                        ' total is base plus tax, e.g. 100.00 + 21.00 = 121.00.
                        oEmitida = New Facturas.Emitida With {
                            .P_ClaveImp = dr.GetInt32(0),
                            .ife_id = lstFacturasEmitidas.Count + 1,
                            .ife_eminum = NumeroES,
                            .ife_faccon = .ife_eminum,
                            .ife_facdat = dr.GetDateTime(13),
                            .ife_facope = dr.GetDateTime(3),
                            .ife_factot = dr.GetDecimal(nBaseImp) + dr.GetDecimal(nCuota),
                            .ife_eminif = oDatosEmpresa.acy_code,
                            .ife_ge1_em = oDatosEmpresa.acy_ge1_id,
                            .ife_acy_id = oDatosEmpresa.acy_id,
                            .ife_recnom = dr.GetString(6).TrimEnd,
                            .ife_recnif = dr.GetString(7).TrimEnd,
                            .ife_ge1_re = GetPais(dr.GetString(8).TrimEnd),
                            .ife_stf_id = CByte(dr(nIdSTF)),
                            .ife_stg_id = 2,
                            .ife_sto_1 = 1,
                            .ife_std_re = recTipo,
                            .ife_std_em = 1,
                            .ife_clirep = String.Empty}
                        With oEmitida
                            ' Runs after ife_ge1_re is set, because the NIF is normalised against
                            ' the recipient country.
                            .ife_recnif = GetNifIso(.ife_recnif, .ife_ge1_re)
                            ' A set f1f_reclam overrides the invoice type to 5 and ife_stg_id to
                            ' 1. The tax pass later depends on both values: it keeps zero-base
                            ' lines, fills their quota from the total and clears the breakdown
                            ' type.
                            If CByte(dr(nf1fRecLite)) = 1 Then
                                .ife_stf_id = 5
                                .ife_stg_id = 1
                            End If
                            ' A 0 from f1f_003026 falls back to type 1.
                            If .ife_stf_id = 0 Then .ife_stf_id = 1

                            ' A non-empty f1f_billin value marks the invoice with ife_emiter and
                            ' replaces the issued number. ife_faccon keeps the number built from
                            ' the series.
                            If String.IsNullOrEmpty(dr.GetString(12).TrimEnd) = False Then
                                .ife_emiter = True
                                .ife_eminum = dr.GetString(12).TrimEnd
                            End If
                            ' A recipient or issuer country that is not flagged ge1_ue in
                            ' P_GeoCountries gets type 5 on that side.
                            If P_GeoCountries.lstGeoCountry.Find(Function(x) x.ge1_id = oEmitida.ife_ge1_re).ge1_ue = False Then
                                .ife_std_re = 5
                            End If
                            If P_GeoCountries.lstGeoCountry.Find(Function(x) x.ge1_id = oEmitida.ife_ge1_em).ge1_ue = False Then
                                .ife_std_em = 5
                            End If
                            ' The empty list is created here so that GetFacturasEmitidasIva can
                            ' append lines without a null check.
                            .P_Ivas = New List(Of Facturas.Emitida.EmitidaIva)
                        End With
                        lstFacturasEmitidas.Add(oEmitida)

                        ' The rectified id cannot be resolved while this reader is open. It is
                        ' queued with this header's ife_id and looked up after the loop.
                        If dr.GetInt32(nIdF1TRec) > 0 Then
                            ''guardo las facturas que se rectifican para completar ese dato despues
                            lstRect.Add(New FacturaRect With {.ife_id = oEmitida.ife_id, .f1f_f1f_rc = dr.GetInt32(nIdF1TRec)})
                        End If

                        If nCia_303tip > -1 Then
                            If CByte(dr(nCia_303tip)) = 2 Then
                                oEmitida.ife_ejerci = CType(oEmitida.ife_facope.Year, Short)
                                ' When cia_303tip is 2 the period is quarterly, counted from 14:
                                ' January gives 13 + 0 + 1 = 14, May gives 13 + (4 \ 3) + 1 = 15,
                                ' December gives 13 + 3 + 1 = 17.
                                oEmitida.ife_period = 13 + ((CType(oEmitida.ife_facope.Month, Byte) - 1) \ 3) + 1
                            End If
                        End If

                        ' Each batch id is recorded once however many invoices it holds.
                        ' lstEdiEenviAlvirio must already be created before this method runs.
                        If lstEdiEenviAlvirio.Contains(dr.GetInt32(nIdEdsId)) = False Then lstEdiEenviAlvirio.Add(dr.GetInt32(nIdEdsId))


                    Loop

                End If
                dr.Close()
                dr = Nothing

                ' The second pass is skipped when nothing was queued, after a cancel or after any
                ' earlier error.
                If lstRect.Count > 0 Then
                    If P_Cancel = False AndAlso P_HayError = False Then
                        NewMessage("Obteniendo facturas emitidas (rectificativas)...", EventLogEntryType.Information)
                        ' The same command is reused. Its text and parameters are replaced, so
                        ' this binds one integer invoice id per lookup.
                        cm.CommandText = sqlFacturaEmitida.Replace("@lof1fid", "?")
                        cm.Parameters.Clear()
                        cm.Parameters.Add(New OdbcParameter("", SqlDbType.Int))
                        For Each item In lstRect
                            If P_Cancel = True Then Exit For

                            Dim oEmitida = lstFacturasEmitidas.Find(Function(o) o.ife_id = item.ife_id)
                            If Not oEmitida Is Nothing Then
                                ' The rectification block is created only once per header and
                                ' later lookups append to it. Types 4 and 5 give ifr_str_id 2 and
                                ' copy the whole invoice total into ifr_reccuo; other types give
                                ' 1.
                                If oEmitida.P_EmitidaRec Is Nothing Then
                                    oEmitida.P_EmitidaRec = New Facturas.Emitida.EmitidaRec
                                    oEmitida.P_EmitidaRec.P_RecFacturas = New List(Of Facturas.Emitida.EmitidaRec.RecFactura)
                                    oEmitida.P_EmitidaRec.ifr_str_id = 1
                                    If {4, 5}.Contains(oEmitida.ife_stf_id) Then
                                        oEmitida.P_EmitidaRec.ifr_str_id = 2
                                        oEmitida.P_EmitidaRec.ifr_reccuo = oEmitida.ife_factot
                                    End If
                                End If
                                cm.Parameters(0).Value = item.f1f_f1f_rc
                                Try
                                    ' A failed lookup stops the loop. Headers still waiting keep a
                                    ' rectification block with no invoice in it.
                                    dr = cm.ExecuteReader
                                Catch ex As Exception
                                    dr = Nothing
                                    P_HayError = True
                                    NewMessage(ex.ToString, EventLogEntryType.Error)
                                    Exit For
                                End Try
                                If Not dr Is Nothing Then
                                    If dr.HasRows Then
                                        Dim nIdNumFac As Integer
                                        Dim nIdFecha As Integer
                                        Dim nIdDCrea As Integer
                                        For i = 0 To dr.FieldCount - 1
                                            Select Case dr.GetName(i).ToLower
                                                Case "cia_numfac" : nIdNumFac = i
                                                Case "f1f_fecha" : nIdFecha = i
                                                Case "f1f_dcrea" : nIdDCrea = i
                                            End Select
                                        Next
                                        ' Only the first row is read. The rectified number follows
                                        ' the same series rule as the headers, and its date is the
                                        ' creation date f1f_dCrea.
                                        dr.Read()
                                        Dim sNumFra As String
                                        If CBool(dr(nIdNumFac)) = False Then
                                            sNumFra = String.Concat(dr.GetString(1).TrimEnd, dr.GetString(2).TrimEnd)
                                        Else
                                            sNumFra = dr.GetString(2).TrimEnd
                                        End If
                                        oEmitida.P_EmitidaRec.P_RecFacturas.Add(New Facturas.Emitida.EmitidaRec.RecFactura With {.irt_recnum = sNumFra,
                                        .irt_recdat = dr.GetDateTime(nIdDCrea)})
                                    End If
                                    dr.Close()
                                    dr = Nothing
                                Else
                                    NewMessage(P_Data2.P_ErrorDescription, EventLogEntryType.Error)
                                    P_HayError = True
                                End If
                            End If
                        Next
                    End If
                End If
            Else
                If String.IsNullOrEmpty(P_Data2.P_ErrorDescription) = False Then
                    NewMessage(P_Data2.P_ErrorDescription, EventLogEntryType.Error)
                    P_HayError = True
                End If
            End If
            ' The command is disposed on every path, including when the header query failed.
            cm.Dispose()
            cm = Nothing
        End Sub

        ''' <summary>
        ''' Adds tax lines to the headers already in lstFacturasEmitidas and, from the same rows,
        ''' sets the special-regime keys ife_sto_1..3 and the property list.
        ''' </summary>
        Private Sub GetFacturasEmitidasIva(ByRef oConn As OdbcConnection)
            If P_Cancel = True Then Exit Sub

            Dim cm As OdbcCommand = New OdbcCommand(sqlFacturasEmitidasIva.Replace("@locianif", "?"), oConn)
            cm.Parameters.Clear()
            cm.Parameters.AddRange(New OdbcParameter() {New OdbcParameter("", OdbcType.Char)})
            cm.Parameters(0).Value = oDatosEmpresa.acy_code

            Dim dr As OdbcDataReader
            Try
                dr = cm.ExecuteReader
            Catch ex As Exception
                P_HayError = True
                NewMessage(ex.ToString, EventLogEntryType.Error)
                dr = Nothing
            End Try

            If Not dr Is Nothing Then
                If dr.HasRows Then
                    Dim nIdFactura As Integer

                    Dim oF340 As Facturas.Emitida = Nothing
                    Dim nIdF1TRec As Integer
                    Dim nIdQiv As Integer
                    Dim nIdF1Tipo As Integer
                    Dim nIDifv_stn As Integer
                    Dim nIDifv_sts As Integer
                    Dim lSujeta As Boolean
                    Dim nBaseImp As Integer
                    Dim nIdCatEGO As Integer
                    Dim nISP_Bienes As Integer
                    Dim nq34_003023 As Integer
                    Dim nq34_nvalsii As Integer
                    Dim nq34_cvalsii As Integer
                    Dim nIGIC As Integer
                    For i = 0 To dr.FieldCount - 1
                        Select Case dr.GetName(i).ToLower
                            Case "f1l_f1f_id" : nIdF1TRec = i
                            Case "f1l_qiv_id" : nIdQiv = i
                            Case "f1l_003004" : nIdF1Tipo = i
                            Case "fco_catego" : nIdCatEGO = i
                            Case "f1l_003025" : nIDifv_stn = i
                            Case "f1l_003022" : nIDifv_sts = i
                            Case "q34_003023" : nq34_003023 = i
                            Case "q34_nvalsii" : nq34_nvalsii = i
                            Case "q34_cvalsii" : nq34_cvalsii = i
                            Case "base" : nBaseImp = i
                            Case "f1f_nbien" : nISP_Bienes = i
                            Case "f1l_igic" : nIGIC = i
                        End Select
                    Next
                    Dim nCtaIva As Integer
                    Do While dr.Read
                        If P_Cancel = True Then Exit Do
                        nCtaIva += 1
                        ' The header is looked up again only when the invoice id changes from the
                        ' previous row. nIdFactura starts at 0, so the first row always triggers a
                        ' lookup. Because rows are not sorted, one invoice may be looked up more
                        ' than once, and the same header is found each time.
                        If nIdFactura.Equals(dr.GetInt32(nIdF1TRec)) = False Then
                            nIdFactura = dr.GetInt32(nIdF1TRec)
                            oF340 = lstFacturasEmitidas.Find(Function(x) x.P_ClaveImp = nIdFactura)
                        End If
                        ' Rows whose invoice is not among the headers are skipped.
                        If Not oF340 Is Nothing Then
                            ' Zero-base lines are dropped, except on invoices of type 4 or 5.
                            If dr.GetDecimal(nBaseImp) <> 0 OrElse {4, 5}.Contains(oF340.ife_stf_id) Then
                                ' f1l_igic feeds both the tax-type choice and, at the end of this
                                ' row, key 8.
                                lSujeta = CBool(dr(nIGIC))
                                With oF340
                                    ' Inside the initializer the leading dot refers to the new
                                    ' line, so the quota is computed from this line's base and
                                    ' type. ifv_id numbers the lines of each invoice from 1. stn
                                    ' is kept only for non-subject lines and sts only for subject
                                    ' ones.
                                    Dim iva As New Facturas.Emitida.EmitidaIva With {
                                        .ifv_id = oF340.P_Ivas.Count + 1,
                                        .ifv_base = dr.GetDecimal(nBaseImp),
                                        .ifv_stt_id = GetIvaTipo(dr.GetInt32(nIdQiv), lSujeta),
                                        .ifv_cuota = GetEmitidasIvaCuota(.ifv_base, .ifv_stt_id),
                                        .ifv_sujeta = GetEmitidasIvaSujeta(CByte(dr(nIdF1Tipo))),
                                        .ifv_exenta = GetEmitidasIvaExenta(CByte(dr(nIdF1Tipo))),
                                        .ifv_stv_id = GetTipoDesgloseOperacion(CByte(dr(nISP_Bienes)) <> 0, CByte(dr(nIdCatEGO))),
                                        .ifv_stn_id = GetEmitidasIvaTipoNoSujeta(.ifv_sujeta, CByte(dr(nIDifv_stn))),
                                        .ifv_sts_id = GetEmitidasIvaTipoExenta(.ifv_sujeta, CByte(dr(nIDifv_sts)))}
                                    'Esta propiedad tb sirve para indicar que en re se ha indicado que facturadas bienes para quitr esa opcion en AAT
                                    If iva.ifv_cuota = 0 AndAlso {4, 5}.Contains(.ife_stf_id) Then iva.ifv_cuota = .ife_factot
                                    ' Invoices marked by f1f_reclam (stg 1) carry no breakdown
                                    ' type on their lines.
                                    If .ife_stg_id = 1 Then
                                        iva.ifv_stv_id = 0
                                    End If

                                    ' A type-1 line that is subject, not exempt and whose exempt
                                    ' cause is not 2 is turned into a not-subject line with cause
                                    ' 2. This happens after the line is built, so the helper
                                    ' results are overwritten.
                                    If iva.ifv_stt_id = 1 AndAlso iva.ifv_sujeta = True AndAlso iva.ifv_exenta = False AndAlso iva.ifv_sts_id <> 2 Then
                                        iva.ifv_sujeta = False
                                        iva.ifv_sts_id = 0
                                        iva.ifv_stn_id = 2
                                    End If


                                    .P_Ivas.Add(iva)

                                    ' Tests the raw f1l_003022 value rather than ifv_sts_id, which
                                    ' was set to 0 for lines that are not subject.
                                    If iva.ifv_stn_id <> 2 AndAlso {5, 6}.Contains(CByte(dr(nIDifv_sts))) Then .ife_sto_2 = 2

                                    'Rellenar calves 1 2 y 3
                                    If Not IsDBNull(dr(nq34_003023)) AndAlso CByte(dr(nq34_003023)) <> 0 Then
                                        ' The first non-zero key replaces the default 1. Key 7 is
                                        ' always moved to the front: the existing keys shift down
                                        ' one slot, and the old third key is lost.
                                        Dim nCifrev_sto As Byte = CByte(dr(nq34_003023))
                                        If .ife_sto_1 = 1 Then
                                            .ife_sto_1 = nCifrev_sto
                                        Else
                                            If nCifrev_sto = 7 Then '' 340.-Traspaso del dato 310.-siempre debe ir en primero
                                                .ife_sto_3 = .ife_sto_2
                                                .ife_sto_2 = .ife_sto_1
                                                .ife_sto_1 = nCifrev_sto
                                            Else
                                                ' Keys 5, 6, 11, 12 and 13 are placed in ascending
                                                ' order. For example, with sto_1 = 8, sto_2 = 0 and
                                                ' a new key 5, the result is 5, 8, 0. With sto_1 =
                                                ' 2, sto_2 = 0 and a new key 12, the result is 2,
                                                ' 12, 0.
                                                If {5, 6, 11, 12, 13}.Contains(nCifrev_sto) Then
                                                    Dim nsto1 As Byte = .ife_sto_1
                                                    Dim nsto2 As Byte = .ife_sto_2
                                                    Dim stos3 As Byte = .ife_sto_3
                                                    If .ife_sto_1 > nCifrev_sto Then
                                                        .ife_sto_1 = nCifrev_sto
                                                        .ife_sto_2 = nsto1
                                                        .ife_sto_3 = nsto2
                                                    ElseIf nsto2 > nCifrev_sto OrElse nsto2 = 0 Then
                                                        .ife_sto_2 = nCifrev_sto
                                                        .ife_sto_3 = nsto2
                                                    Else
                                                        If stos3 > nCifrev_sto OrElse stos3 = 0 Then
                                                            .ife_sto_3 = nCifrev_sto
                                                        End If
                                                    End If
                                                Else
                                                    ' Any other key takes the first of sto_2 or sto_3
                                                    ' that is still 0 or 1. If both are taken, the key
                                                    ' is not stored.
                                                    If .ife_sto_2 = 0 OrElse .ife_sto_2 = 1 Then
                                                        .ife_sto_2 = nCifrev_sto
                                                    ElseIf .ife_sto_3 = 0 OrElse .ife_sto_3 = 1 Then
                                                        .ife_sto_3 = nCifrev_sto
                                                    End If
                                                End If
                                            End If

                                        End If

                                    End If
                                    'Rellenar inmuebles
                                    If Not IsDBNull(dr(nq34_nvalsii)) AndAlso CByte(dr(nq34_nvalsii)) > 0 Then
                                        ' A property is attached only when one of the three keys
                                        ' is 12 or 13. Each qualifying row appends one entry, and
                                        ' the list is created on first use.
                                        If Not ((.ife_sto_1 <> 12 AndAlso .ife_sto_1 <> 13) AndAlso (.ife_sto_2 <> 12 AndAlso .ife_sto_2 <> 13)) OrElse (.ife_sto_3 = 12 OrElse .ife_sto_3 = 13) Then


                                            If .P_Inmuebles Is Nothing Then .P_Inmuebles = New List(Of Facturas.Emitida.EmitidaInm)
                                            With .P_Inmuebles
                                                .Add(New Facturas.Emitida.EmitidaInm With {.ifi_sti_id = CByte(dr(nq34_nvalsii)), .ifi_inmref = dr.GetString(nq34_cvalsii).TrimEnd})
                                            End With
                                        End If

                                    End If
                                    If lSujeta = True Then
                                        ' Key 8 goes into the first slot still holding 0 or 1. If
                                        ' all three slots are in use, it is not recorded.
                                        If .ife_sto_1 = 0 OrElse .ife_sto_1 = 1 Then
                                            .ife_sto_1 = 8
                                        ElseIf .ife_sto_2 = 0 OrElse .ife_sto_2 = 1 Then
                                            .ife_sto_2 = 8
                                        ElseIf .ife_sto_3 = 0 OrElse .ife_sto_3 = 1 Then
                                            .ife_sto_3 = 8
                                        End If
                                    End If
                                End With
                            End If
                        End If
                    Loop
                End If
                dr.Close()
                dr = Nothing
            Else
                ' An exception in ExecuteReader has already set P_HayError and logged the error,
                ' so P_Data2's description is only logged when no error was recorded yet.
                If P_HayError = False Then
                    NewMessage(P_Data2.P_ErrorDescription, EventLogEntryType.Error)
                    P_HayError = True
                End If
            End If

            cm.Dispose()
            cm = Nothing
        End Sub


        ''' <summary>
        ''' A goods invoice (f1f_nBien not 0) always gives breakdown type 2. Otherwise the concept
        ''' category is used unchanged.
        ''' </summary>
        Private Function GetTipoDesgloseOperacion(lEsFacturaBien As Boolean, nTipoDesgloseConcepto As Byte) As Byte
            If lEsFacturaBien = True Then
                Return 2
            Else
                Return nTipoDesgloseConcepto
            End If
        End Function

        ''' <summary>
        ''' Rates are chosen by tax type, and any other type gives a quota of 0. The result is
        ''' rounded to 2 decimals away from zero. For example, a base of 0.50 at 0.21 is 0.105,
        ''' which becomes 0.11 (banker's rounding would give 0.10). A base of 100.05 gives 21.0105,
        ''' which becomes 21.01.
        ''' </summary>
        Private Function GetEmitidasIvaCuota(Base As Decimal, stt_id As Byte) As Decimal

            Dim nTipo As Decimal
            Select Case stt_id
                Case 4 : nTipo = 0.21D
                Case 3 : nTipo = 0.1D
                Case 2 : nTipo = 0.04D
                Case 6 : nTipo = 0.02D
                Case 7 : nTipo = 0.075D
                Case Else : nTipo = 0
            End Select
            Return Math.Round(Base * nTipo, 2, MidpointRounding.AwayFromZero)


        End Function

        ''' <summary>
        ''' Only f1f_003026 affects the result: a positive value is shifted by 2 (1 gives 3), and 0
        ''' gives 1. The other two arguments are ignored.
        ''' </summary>
        Private Function GetEmitidasTipoFactura(f1f_f1f_rc As Integer, f1f_recti As Boolean, f1f_003026 As Byte) As Byte
            If f1f_003026 > 0 Then
                Return f1f_003026 + 2
            End If
            Return 1

        End Function


        ''' <summary>
        ''' Line types 1 and 2 are subject to tax. Type 2 is also exempt, as GetEmitidasIvaExenta
        ''' shows.
        ''' </summary>
        Private Function GetEmitidasIvaSujeta(tipo As Byte) As Boolean
            Return tipo = 1 OrElse tipo = 2
        End Function

        ''' <summary>
        ''' The not-subject cause applies only to lines that are not subject, and is 0 otherwise.
        ''' </summary>
        Private Function GetEmitidasIvaTipoNoSujeta(lSujeta As Boolean, tipo As Byte) As Byte
            If lSujeta = True Then
                Return 0
            Else
                Return tipo
            End If
        End Function

        Private Function GetEmitidasIvaExenta(tipo As Byte) As Boolean
            Return tipo = 2

        End Function

        ''' <summary>
        ''' The exempt cause is the mirror case: it is kept only for subject lines and is 0
        ''' otherwise.
        ''' </summary>
        Private Function GetEmitidasIvaTipoExenta(lSujeta As Boolean, n003022 As Byte) As Byte
            If lSujeta = True Then
                Return n003022
            End If
            Return 0

        End Function


        ''' <summary>
        ''' The list is replaced on every call, so earlier results are discarded even when the
        ''' connection is never opened.
        ''' </summary>
        Private Sub GetFacturasRecibidas()
            lstFacturasRecibidas = New List(Of Facturas.Recibida)
            Dim oConn As OdbcConnection
            If P_HayError = False Then
                P_Data2.P_SilentMode = True
                ' The connection is opened only when no error is pending. The gate is checked
                ' again before use, because P_Data2 may fail silently in this mode.
                oConn = P_Data2.M_DBConnect(True)
            Else
                oConn = Nothing
            End If
            If P_HayError = False Then
                If P_HayError = False AndAlso P_Cancel = False Then
                    NewMessage("Obteniendo facturas recibidas (cab)...", EventLogEntryType.Information)
                    GetFacturasRecibidasCab(oConn)
                End If

                If P_HayError = False AndAlso P_Cancel = False Then
                    NewMessage("Obteniendo facturas recibidas (Iva)...", EventLogEntryType.Information)
                    GetFacturasRecibidasIva(oConn)
                End If
                ' The connection is closed before the reverse-charge step, so that step and
                ' M_CalculaTotal work only on the objects in memory.
                oConn.Close()
                oConn.Dispose()
                ' Runs whenever the connection was opened, even if reading was cancelled or
                ' failed. The totals below are computed only when no error was raised.
                CalculaInversionSujetoPasivo()

                If P_HayError = False Then
                    For Each oFac In lstFacturasRecibidas
                        oFac.M_CalculaTotal(True, True)
                    Next
                End If
            End If
        End Sub
    End Class
End Module
