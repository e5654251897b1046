' Builds in-memory records for two flows, both filtered by the company tax id
' (`oDatosEmpresa.acy_code`) and by pending EDI batches. The first flow covers received invoices
' with their summed VAT lines; the second covers collections on issued invoices.
' `GetFacturasRecibidasCab` fills `lstFacturasRecibidas`, and `GetFacturasRecibidasIva` then
' attaches VAT lines by matching `P_ClaveImp` to the invoice id, so the header pass must run
' first. `CalculaInversionSujetoPasivo` then recomputes flagged reverse-charge lines and adds
' their quotas to the invoice. Every reader also adds each batch id it meets to the shared
' `lstEdiEenviAlvirio` without duplicates. The shared `P_HayError` and `P_Cancel` flags gate each
' step, and any failure sets `P_HayError` and logs through `NewMessage`.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.Odbc
Imports CyriNexClass.Facturas
Imports CyriNexClass.SysTipos

Partial Public Module Interfaces

    Partial Public Class Velvovex
        Inherits InxFacturas

        ''' <summary>
        ''' Returns one row per received invoice for each link to a batch line of type 2 or 3 whose
        ''' batch has `eds_siipen = 1` and `eds_tipo = 0`. The order of the select list matters,
        ''' because the reader also uses fixed ordinals: 0 for the id, 1 for the number, 5 for the
        ''' total, 7 to 9 for the supplier name, NIF and country code, and 12 for `f2f_003027`.
        ''' </summary>
        Const sqlFacturasRecibidas As String = "SELECT dbo.fact2.f2f_id, " &
                                                    "dbo.fact2.f2f_numero, " &
                                                    "dbo.fact2.f2f_fcfact, " &
                                                    "dbo.fact2.f2f_fecha, " &
                                                    "dbo.fact2.f2f_dCrea, " &
                                                    "dbo.fact2.f2f_total, " &
                                                    "dbo.fact2.f2f_anulad, " &
                                                    "dbo.Proveed.pvd_nombre, " &
                                                    "dbo.Proveed.pvd_nif, " &
                                                    "dbo.Pais.pai_ccod, " &
                                                    "dbo.fact2.f2f_f2f_re, " &
                                                    "dbo.fact2.f2f_ccaja, " &
                                                    "dbo.fact2.f2f_003027, " &
                                                    "EDI_ENVI_ALVIRIO.eds_id, " &
                                                    "dbo.fact2.f2f_fcrec, " &
                                                    "dbo.cia.cia_303tip, " &
                                                    "dbo.Pais.pai_tipo, " &
                                                    "dbo.fact2.f2f_autofa " &
                                             "FROM dbo.Fact2 INNER JOIN " &
                                                    "dbo.Cia ON dbo.fact2.f2f_cia_id = dbo.Cia.cia_id " &
                                                    "Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.fact2.f2f_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo in (2,3) " &
                                                    "Inner join EDI_ENVI_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_eds_id = EDI_ENVI_ALVIRIO.eds_id and EDI_ENVI_ALVIRIO.eds_siipen = 1 " &
                                                    "INNER JOIN dbo.Proveed ON dbo.fact2.f2f_pvd_id = dbo.Proveed.pvd_id " &
                                                    "INNER JOIN dbo.Pais ON dbo.Proveed.pvd_pai_id = dbo.Pais.pai_id " &
                                         "WHERE dbo.cia.cia_nif = @locianif and EDI_ENVI_ALVIRIO.eds_tipo = 0"
        ''' <summary>
        ''' Sums base and quota per invoice, tax code, auto tax code, `q34_003024` flag,
        ''' cancellation flag and reverse-charge flag. Only lines with `f2l_excsii = 0` are
        ''' included. The left join keeps lines without a matching property row of kind 4, and
        ''' `isnull` makes their flag 1.
        ''' </summary>
        Const sqlFacturasRecibidasIva As String = "SELECT dbo.faclin2.f2l_f2f_id, " &
                                                    "dbo.faclin2.f2l_qiv_id, " &
                                                    "dbo.faclin2.f2l_qiv_au, " &
                                                    "isnull(dbo.Q_340_Prop.q34_003024, 1) as q34_003024, " &
                                                    "dbo.fact2.f2f_anulad, " &
                                                    "dbo.Faclin2.f2l_autoEx, " &
                                                        "sum(f2l_base) as base, " &
                                                        "sum(f2l_iva) as iva " &
                                             "FROM dbo.Faclin2 " &
                                                    "Inner join dbo.Fact2 on dbo.faclin2.f2l_f2f_id = dbo.fact2.f2f_id and dbo.Faclin2.f2l_excsii = 0 " &
                                                    "Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.fact2.f2f_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo in (2,3) " &
                                                    "Inner join EDI_ENVI_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_eds_id = EDI_ENVI_ALVIRIO.eds_id and EDI_ENVI_ALVIRIO.eds_siipen = 1 " &
                                                    "inner join dbo.Cia ON dbo.fact2.f2f_cia_id = dbo.Cia.cia_id " &
                                                    "left outer join dbo.Q_340_Prop on dbo.Q_340_Prop.q34_x_id = dbo.faclin2.f2l_id and dbo.Q_340_Prop.q34_001014 = 4 " &
                                         "WHERE dbo.cia.cia_nif = @locianif and EDI_ENVI_ALVIRIO.eds_tipo = 0 " &
                                         "group by dbo.faclin2.f2l_f2f_id, dbo.faclin2.f2l_qiv_id, dbo.faclin2.f2l_qiv_au,  isnull(dbo.Q_340_Prop.q34_003024, 1), dbo.fact2.f2f_anulad, dbo.Faclin2.f2l_autoEx"
        ''' <summary>
        ''' Returns one row per link between a collection and an issued invoice, where that link id
        ''' appears on a batch line of type 3. The series name comes from `tab_2` rows of table
        ''' 3020, and column 0 (`qcf_id`) becomes the record key.
        ''' </summary>
        Const sqlCobrosEmitidas As String = "SELECT dbo.Q_CobFac.qcf_id, " &
                                                    "dbo.fact1.f1f_id, " &
                                                    "Serie.tb2_texto, " &
                                                    "dbo.fact1.f1f_numero, " &
                                                    "dbo.fact1.f1f_fecha, " &
                                                    "dbo.fact1.f1f_total, " &
                                                    "dbo.Cliente.cli_nombre, " &
                                                    "dbo.Cliente.cli_nif, " &
                                                    "dbo.Pais.pai_ccod, " &
                                                    "dbo.Q_CobFac.qcf_imp, " &
                                                    "dbo.Q_Cobro.qcb_fecha, " &
                                                    "dbo.Q_Cobro.qcb_id, " &
                                                    "EDI_ENVI_ALVIRIO.eds_id " &
                                             "FROM dbo.fact1 INNER JOIN " &
                                                    "dbo.Cia ON dbo.fact1.f1f_cia_id = dbo.Cia.cia_id " &
                                                    "Inner join dbo.Q_CobFac on dbo.Q_CobFac.qcf_f1f_id = dbo.fact1.f1f_id " &
                                                    "Inner join dbo.q_cobro on dbo.Q_CobFac.qcf_qcb_id = dbo.q_cobro.qcb_id " &
                                                    "INNER JOIN dbo.Cliente ON dbo.Fact1.f1f_cli_id = dbo.Cliente.cli_id " &
                                                    "INNER JOIN dbo.Pais ON dbo.Cliente.cli_pai_id = dbo.Pais.pai_id " &
                                                    "INNER JOIN dbo.tab_2 AS Serie ON dbo.fact1.f1f_q_seri = Serie.tb2_codigo AND Serie.tb2_tb1_id = 3020 " &
                                                    "Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.Q_CobFac.qcf_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo = 3 " &
                                                    "Inner join EDI_ENVI_ALVIRIO on ds2_eds_id = EDI_ENVI_ALVIRIO.eds_id and EDI_ENVI_ALVIRIO.eds_siipen = 1 " &
                                         "WHERE dbo.cia.cia_nif = @locianif and EDI_ENVI_ALVIRIO.eds_tipo = 0"

        ''' <summary>
        ''' Builds one Recibida per pending received invoice and records each batch id it meets.
        ''' lstEdiEenviAlvirio must already exist.
        ''' </summary>
        Private Sub GetFacturasRecibidasCab(ByRef oConn As OdbcConnection)
            ' Decides whether the period and year come from `f2f_dCrea` or from `f2f_fecha`.
            Dim TomarFechaContable As Boolean
            Dim Command As New OdbcCommand("", oConn)
            Dim DrFacturas As OdbcDataReader
            ' Holds a column ordinal rather than a date. For example, `f2f_dCrea` is ordinal 4 and
            ' `f2f_fecha` is ordinal 3.
            Dim Orden As Byte

            ' The configuration query runs first; if it fails, the header query is never issued.
            Command.CommandText = sqlParamFecha303
            Try
                DrFacturas = Command.ExecuteReader
                ' The result of `Read` is not checked, so an empty result makes `GetBoolean`
                ' throw, and the catch then marks the error.
                DrFacturas.Read()
                TomarFechaContable = DrFacturas.GetBoolean(0)
                DrFacturas.Close()
            Catch ex As Exception
                P_HayError = True
                ' Clearing the reader sends control to the else branch below, which logs any error
                ' text held by `P_Data2`.
                DrFacturas = Nothing
                NewMessage("No se encuentra el campo A_Orden2.or2_frCrea de configuración" & Environment.NewLine & ex.ToString, EventLogEntryType.Error)
            End Try

            If P_HayError = False Then
                Command.Parameters.Clear()
                ' ODBC binds by position, so `@locianif` is replaced by `?` and a single unnamed
                ' Char parameter carries the company NIF.
                Command.Parameters.AddRange(New OdbcParameter() {New OdbcParameter("", OdbcType.Char)})
                Command.Parameters(0).Value = oDatosEmpresa.acy_code
                Command.CommandText = sqlFacturasRecibidas.Replace("@locianif", "?")
                Try
                    DrFacturas = Command.ExecuteReader
                Catch ex As Exception
                    P_HayError = True
                    DrFacturas = Nothing
                    NewMessage(ex.ToString, EventLogEntryType.Error)
                End Try
            End If

            ' The reader is Nothing only after a failure in one of the two queries above.
            If DrFacturas IsNot Nothing Then

                If DrFacturas.HasRows = True Then
                    Dim lEds_ID As Integer, lAnulada As Integer,
                        lRecFecha, lFecConta, lFecha, lFecExCaja As Integer, lSerie As Integer, lStpos_op As Integer,
                        lCambioCajaCriterio As Integer, lPaiTipo As Integer

                    ' Maps column names to ordinals without regard to case. A name that is not
                    ' found leaves its ordinal at 0.
                    For s As Integer = 0 To DrFacturas.FieldCount - 1
                        Select Case DrFacturas.GetName(s).ToLower
                            Case "eds_id" : lEds_ID = s
                            Case "f2f_anulad" : lAnulada = s
                            Case "f2f_fcrec" : lRecFecha = s
                            Case "f2f_dcrea" : lFecConta = s
                            Case "f2f_fecha" : lFecha = s
                            Case "f2f_fcfact" : lFecExCaja = s
                            Case "cia_303tip" : lCambioCajaCriterio = s
                            Case "pai_tipo" : lPaiTipo = s
                            Case "f2f_autofa" : lStpos_op = s
                            Case "f2f_ccaja" : lSerie = s
                        End Select
                    Next

                    ' For example, with the flag on, `Orden` is 4, so both `ifr_period` and
                    ' `ifr_ejerci` are read from `f2f_dCrea`.
                    If TomarFechaContable = True Then
                        Orden = lFecConta
                    Else
                        Orden = lFecha
                    End If

                    ' Small integer columns go through CByte, as in GetFacturasEmitidasCab.
                    While DrFacturas.Read
                        If P_Cancel Then Exit While

                        ' Rows with a blank invoice number are skipped completely. They get no
                        ' header, their batch id is not recorded, and their VAT lines will later
                        ' find no header.
                        If String.IsNullOrEmpty(DrFacturas.GetString(1).TrimEnd) = False Then

                            Dim nFac As Facturas.Recibida
                            Dim nFacSt As Integer = 5

                            ' Country type 1 gives emitter type 1 and anything else gives 5. The
                            ' EU check below can still force 5.
                            If CByte(DrFacturas(lPaiTipo)) = 1 Then
                                nFacSt = 1
                            Else
                                nFacSt = 5
                            End If

                            ' `ifr_id` is a 1-based sequence in reading order. `ifr_facope` comes
                            ' from `f2f_fcrec`, `ifr_facdat` from `f2f_dCrea` and `ifr_facdex`
                            ' from `f2f_fcfact`, while the control number repeats the invoice
                            ' number.
                            nFac = New Facturas.Recibida With {
                                .P_ClaveImp = DrFacturas.GetInt32(0),
                                .ifr_id = lstFacturasRecibidas.Count + 1,
                                .ifr_eminum = DrFacturas.GetString(1).TrimEnd,
                                .ifr_factot = CDec(DrFacturas.GetDecimal(5)),
                                .ifr_facope = DrFacturas.GetDateTime(lRecFecha),
                                .ifr_facdat = DrFacturas.GetDateTime(lFecConta),
                                .ifr_facdex = DrFacturas.GetDateTime(lFecExCaja),
                                .ifr_faccon = .ifr_eminum,
                                .ifr_recnif = oDatosEmpresa.acy_code,
                                .ifr_ge1_re = oDatosEmpresa.acy_ge1_id,
                                .ifr_acy_id = oDatosEmpresa.acy_id,
                                .ifr_eminom = DrFacturas.GetString(7).TrimEnd,
                                .ifr_eminif = DrFacturas.GetString(8).TrimEnd,
                                .ifr_ge1_em = GetPais(DrFacturas.GetString(9).TrimEnd),
                                .ifr_stc_id = 1,
                                .ifr_stp_1 = 1,
                                .ifr_std_em = nFacSt,
                                .ifr_std_re = 1,
                                .ifr_period = DrFacturas.GetDateTime(Orden).Month,
                                .ifr_ejerci = DrFacturas.GetDateTime(Orden).Year,
                                .ifr_emirep = String.Empty
                            }

                            ' Rewrites the supplier NIF using the country resolved from
                            ' `pai_ccod`.
                            nFac.ifr_eminif = GetNifIso(nFac.ifr_eminif, nFac.ifr_ge1_em)
                            ' The country id must exist in `lstGeoCountry`, otherwise `Find`
                            ' returns Nothing. A non-EU country sets type 5 for the emitter and,
                            ' on the next line, for the company side.
                            If P_GeoCountries.lstGeoCountry.Find(Function(x) x.ge1_id = nFac.ifr_ge1_em).ge1_ue = False Then nFac.ifr_std_em = 5
                            If P_GeoCountries.lstGeoCountry.Find(Function(x) x.ge1_id = nFac.ifr_ge1_re).ge1_ue = False Then nFac.ifr_std_re = 5

                            ' A cash-basis invoice sets key 7. The self-billing check further down
                            ' runs later, so key 9 wins when both flags are set.
                            If CByte(DrFacturas(lSerie)) = 1 Then nFac.ifr_stp_1 = 7
                            ' A nonzero `f2f_003027` replaces the default `ifr_stc_id` of 1.
                            If CByte(DrFacturas(12)) <> 0 Then nFac.ifr_stc_id = CByte(DrFacturas(12))
                            ' A cancelled invoice is marked as pending removal but is still added
                            ' to the list.
                            If CByte(DrFacturas(lAnulada)) = 1 Then nFac.P_StatusComm = InvRegistro.valPendienteBaja
                            If lCambioCajaCriterio > -1 Then
                                If CByte(DrFacturas(lCambioCajaCriterio)) = 2 Then
                                    nFac.ifr_ejerci = nFac.ifr_facope.Year
                                    ' Company type 2 moves the invoice to a quarter code of the
                                    ' receipt date's year. Months 1 to 3 give 14, May gives 13 + 1
                                    ' + 1 = 15, and December gives 17.
                                    nFac.ifr_period = 13 + ((nFac.ifr_facope.Month - 1) \ 3) + 1
                                End If
                            End If
                            If CByte(DrFacturas(lStpos_op)) = 1 Then nFac.ifr_stp_1 = 9

                            ' Starts an empty list, so `GetFacturasRecibidasIva` can add lines to
                            ' it without a null check.
                            nFac.P_Ivas = New List(Of Facturas.Recibida.RecibidaIva)

                            ' Each batch id is stored once, however many invoices share it.
                            If lstEdiEenviAlvirio.Contains(DrFacturas.GetInt32(lEds_ID)) = False Then
                                lstEdiEenviAlvirio.Add(DrFacturas.GetInt32(lEds_ID))
                            End If

                            lstFacturasRecibidas.Add(nFac)

                        End If

                    End While
                End If
                ' The reader is closed even when it returned no rows.
                DrFacturas.Close()
                DrFacturas = Nothing
            Else
                If String.IsNullOrEmpty(P_Data2.P_ErrorDescription) = False Then
                    NewMessage(P_Data2.P_ErrorDescription, EventLogEntryType.Error)
                    P_HayError = True
                End If
            End If
            Command.Dispose()
            Command = Nothing
        End Sub

        ''' <summary>
        ''' Adds VAT lines to the headers already built, adjusting each header's key slots
        ''' (`ifr_stp_1` to `_3`) as lines arrive. It must run after `GetFacturasRecibidasCab`.
        ''' </summary>
        Private Sub GetFacturasRecibidasIva(ByRef oConn As OdbcConnection)
            Dim dr As OdbcDataReader
            Dim oRow As Facturas.Recibida
            Dim lIvaBase, lIvaCuota, lQiv_id, lQiv_au, lStpos_or As Integer, lAutoex As Integer
            ' Caches the last invoice id, so `Find` runs only when the id changes. The result is
            ' correct for any row order, and there are fewer lookups when rows of the same invoice
            ' are adjacent.
            Dim nIdComp As Integer
            Dim nReg As Integer

            If P_Cancel = True Then Exit Sub

            Dim Command As New OdbcCommand(sqlFacturasRecibidasIva.Replace("@locianif", "?"), oConn)

            Command.Parameters.Clear()
            Command.Parameters.AddRange(New OdbcParameter() {New OdbcParameter("", OdbcType.Char)})
            Command.Parameters(0).Value = oDatosEmpresa.acy_code

            Try
                dr = Command.ExecuteReader
            Catch ex As Exception
                P_HayError = True
                NewMessage(ex.ToString, EventLogEntryType.Error)
                dr = Nothing
            End Try

            If dr IsNot Nothing Then

                If dr.HasRows = True Then

                    For s As Integer = 0 To dr.FieldCount - 1
                        Select Case dr.GetName(s).ToLower
                            Case "base" : lIvaBase = s
                            Case "iva" : lIvaCuota = s
                            Case "f2l_qiv_id" : lQiv_id = s
                            Case "f2l_qiv_au" : lQiv_au = s
                            Case "q34_003024" : lStpos_or = s
                            Case "f2l_autoex" : lAutoex = s
                        End Select
                    Next

                    While dr.Read

                        If P_Cancel Then Exit While

                        nReg += 1

                        If nIdComp.Equals(dr.GetInt32(0)) = False Then
                            ' `oRow` is Nothing when the invoice was skipped by the header pass.
                            ' All of its lines are then ignored until the id changes.
                            oRow = lstFacturasRecibidas.Find(Function(x) x.P_ClaveImp = dr.GetInt32(0))
                            nIdComp = dr.GetInt32(0)
                        End If

                        If oRow IsNot Nothing Then

                            ' Groups with a zero base add no line, even when their quota is
                            ' nonzero.
                            If dr.GetDecimal(lIvaBase) <> 0 Then

                                ' Line ids are 1-based within each invoice.
                                Dim nIva As New Facturas.Recibida.RecibidaIva With {.irv_id = oRow.P_Ivas.Count + 1}

                                nIva.irv_stt_id = GetIvaTipo(dr.GetInt32(lQiv_id), False)
                                nIva.irv_base = dr.GetDecimal(lIvaBase)
                                nIva.irv_cuota = dr.GetDecimal(lIvaCuota)
                                ' This flag is what `CalculaInversionSujetoPasivo` later uses to
                                ' pick lines to recompute.
                                nIva.irv_invsuj = dr.GetBoolean(lAutoex)

                                ' A key of 0 is ignored. Lines without a property row arrive as 1
                                ' because of the `isnull` in the query.
                                If IsDBNull(dr.Item(lStpos_or)) = False AndAlso CByte(dr(lStpos_or)) <> 0 Then

                                    ' Key 1 is the header default, so the first other key simply
                                    ' replaces it.
                                    If oRow.ifr_stp_1 = 1 Then
                                        oRow.ifr_stp_1 = CByte(dr(lStpos_or))
                                    Else

                                        ' Key 7 always takes the first slot and pushes the others
                                        ' down. For example, 9/0/0 becomes 7/9/0, and the old
                                        ' third slot is lost.
                                        If CByte(dr(lStpos_or)) = 7 Then

                                            oRow.ifr_stp_3 = oRow.ifr_stp_2
                                            oRow.ifr_stp_2 = oRow.ifr_stp_1
                                            oRow.ifr_stp_1 = CByte(dr(lStpos_or))

                                        ElseIf CByte(dr(lStpos_or)) = 5 OrElse CByte(dr(lStpos_or)) = 12 Then
                                            ' Keys 5 and 12 are placed in ascending order among
                                            ' the slots. For example, 9/0/0 with 5 becomes 5/9/0,
                                            ' and 2/0/0 with 12 becomes 2/12/0. A value larger
                                            ' than all three filled slots is dropped.
                                            Dim x1, x2, x3 As Byte
                                            x1 = oRow.ifr_stp_1
                                            x2 = oRow.ifr_stp_2
                                            x3 = oRow.ifr_stp_3

                                            If oRow.ifr_stp_1 > CByte(dr(lStpos_or)) Then
                                                oRow.ifr_stp_1 = CByte(dr(lStpos_or))
                                                oRow.ifr_stp_2 = x1
                                                oRow.ifr_stp_3 = x2
                                            ElseIf x2 > CByte(dr(lStpos_or)) OrElse x2 = 0 Then
                                                oRow.ifr_stp_2 = CByte(dr(lStpos_or))
                                                oRow.ifr_stp_3 = x2
                                            ElseIf x3 > CByte(dr(lStpos_or)) OrElse x3 = 0 Then
                                                oRow.ifr_stp_3 = CByte(dr(lStpos_or))
                                            End If

                                        Else

                                            ' Any other key fills the first of slots 2 and 3 that
                                            ' is empty or 1. Key 1 is never stored there, and the
                                            ' key is dropped when both slots are taken.
                                            If oRow.ifr_stp_2 = 0 OrElse oRow.ifr_stp_2 = 1 Then
                                                If CByte(dr(lStpos_or)) <> 1 Then oRow.ifr_stp_2 = CByte(dr(lStpos_or))
                                            ElseIf oRow.ifr_stp_3 = 0 OrElse oRow.ifr_stp_3 = 1 Then
                                                If CByte(dr(lStpos_or)) <> 1 Then oRow.ifr_stp_3 = CByte(dr(lStpos_or))
                                            End If

                                        End If

                                    End If

                                End If

                                ' Checks the first slot as it stands after this row's reordering.
                                ' For self-billing, the tax type comes from the auto code and the
                                ' quota is recomputed from the base instead of the summed quota.
                                ' After a key 7 has moved 9 to slot 2, this no longer applies.
                                If oRow.ifr_stp_1 = 9 Then
                                    nIva.irv_stt_id = GetIvaTipo(dr.GetInt32(lQiv_au), False)
                                    nIva.irv_cuota = GetEmitidasIvaCuota(nIva.irv_base, nIva.irv_stt_id)
                                End If

                                oRow.P_Ivas.Add(nIva)
                            End If
                        End If
                    End While

                End If

                dr.Close()
                dr = Nothing

            Else
                ' Unlike the header pass, this logs `P_Data2`'s description even when it is empty.
                NewMessage(P_Data2.P_ErrorDescription, EventLogEntryType.Error)
                P_HayError = True
            End If
            Command.Dispose()
            Command = Nothing
        End Sub

        ''' <summary>
        ''' Sets type 4 on every reverse-charge line and recomputes its quota at 21%. It then adds
        ''' the new quotas to `ifr_faccuo`, so calling it twice per load adds them twice.
        ''' </summary>
        Private Sub CalculaInversionSujetoPasivo()
            Dim comparator As Decimal
            For Each oRecibida As Facturas.Recibida In lstFacturasRecibidas
                ' `FindAll` returns a list, possibly empty, so an invoice without flagged lines
                ' adds 0.
                If oRecibida.P_Ivas IsNot Nothing AndAlso oRecibida.P_Ivas.FindAll(Function(x) x.irv_invsuj = True) IsNot Nothing Then
                    comparator = 0
                    For Each oRecIva As Facturas.Recibida.RecibidaIva In oRecibida.P_Ivas.FindAll(Function(x) x.irv_invsuj = True)
                        oRecIva.irv_stt_id = 4
                        ' For example, a base of 123.45 gives 25.9245, which rounds to 25.92, and
                        ' that is added to the invoice's quota total.
                        oRecIva.irv_cuota = Math.Round(oRecIva.irv_base * 0.21, 2)
                        comparator = comparator + oRecIva.irv_cuota
                    Next
                    oRecibida.ifr_faccuo += comparator
                End If
            Next
        End Sub

        ''' <summary>
        ''' Resets `lstCobrosEmitidas` on each call and reads through its own connection, opened in
        ''' silent mode.
        ''' </summary>
        Private Sub GetCobrosEmitidas()

            lstCobrosEmitidas = New List(Of Facturas.CobroEmitida)

            Dim oConn As OdbcConnection

            If P_HayError = False Then
                P_Data2.P_SilentMode = True
                oConn = P_Data2.M_DBConnect(True)
            Else
                oConn = Nothing
            End If

            ' The connection is closed whenever the error flag was clear at this point, even if
            ' cancellation skipped the read or the read set the flag.
            If P_HayError = False Then
                If P_HayError = False AndAlso P_Cancel = False Then
                    NewMessage("Obteniendo cobros emitidas (cab)...", EventLogEntryType.Information)
                    GetCobrosEmitidasCab(oConn)
                End If

                oConn.Close()
                oConn.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' Builds one collection record per row, each with a nested copy of the issued invoice's
        ''' header data.
        ''' </summary>
        Private Sub GetCobrosEmitidasCab(ByRef oConn As OdbcConnection)
            Dim drfacturas As OdbcDataReader
            Dim oRow As CobroEmitida
            Dim lPos_qcb, lID, lImp, lFecha, lF1fID, lCliNumero, lCliNombre, lPaiCcod, lImpTot, lSerieNum, lSerieNom, lIdrq As Integer

            Dim comm As New OdbcCommand(sqlCobrosEmitidas.Replace("@locianif", "?"), oConn)

            comm.Parameters.Clear()
            comm.Parameters.AddRange(New OdbcParameter() {New OdbcParameter("", OdbcType.Char)})
            comm.Parameters(0).Value = oDatosEmpresa.acy_code

            Try
                drfacturas = comm.ExecuteReader
            Catch ex As Exception
                P_HayError = True
                drfacturas = Nothing
                NewMessage(ex.ToString, EventLogEntryType.Error)
            End Try

            If drfacturas IsNot Nothing Then

                If drfacturas.HasRows = True Then

                    For s As Integer = 0 To drfacturas.FieldCount - 1
                        Select Case drfacturas.GetName(s).ToLower
                            Case "qcb_fecha" : lPos_qcb = s
                            Case "qcb_id" : lID = s
                            Case "qcf_imp" : lImp = s
                            Case "f1f_fecha" : lFecha = s
                            Case "f1f_id" : lF1fID = s
                            Case "cli_nif" : lCliNumero = s
                            Case "cli_nombre" : lCliNombre = s
                            Case "pai_ccod" : lPaiCcod = s
                            Case "f1f_total" : lImpTot = s
                            Case "f1f_numero" : lSerieNum = s
                            Case "tb2_texto" : lSerieNom = s
                            Case "eds_id" : lIdrq = s
                        End Select
                    Next

                    While drfacturas.Read
                        If P_Cancel Then Exit While
                        ' The record key is the collection-to-invoice link id. `ice_eminum` is the
                        ' collection id as text, and `ice_total` is the amount of this link, not
                        ' the invoice total.
                        oRow = New CobroEmitida With {
                            .P_ClaveImp = drfacturas.GetInt32(0),
                            .P_ClaveImpPadre = drfacturas.GetInt32(lF1fID),
                            .ice_id = lstCobrosEmitidas.Count + 1,
                            .ice_datope = drfacturas.GetDateTime(lPos_qcb),
                            .ice_eminum = CStr(drfacturas.GetInt32(lID)),
                            .ice_total = CDec(drfacturas.GetDecimal(lImp)),
                            .ice_stm_id = 4,
                            .ice_accoun = String.Empty
                        }

                        ' The invoice number joins series text and number. For example, series "A"
                        ' and number "105" give "A105".
                        oRow.P_FacturaEmitida = New FacturaEmitidaCab With {
                            .ife_acy_id = AcyId,
                            .ife_facdat = drfacturas.GetDateTime(lFecha),
                            .ife_eminum = drfacturas.GetString(lSerieNom).TrimEnd & drfacturas.GetString(lSerieNum).TrimEnd,
                            .ife_eminif = drfacturas.GetString(lCliNumero).TrimEnd,
                            .ife_eminom = drfacturas.GetString(lCliNombre).TrimEnd,
                            .ife_ge1_em = GetPais(drfacturas.GetString(lPaiCcod)),
                            .ife_std_em = 1,
                            .ife_factot = drfacturas.GetDecimal(lImpTot)
                        }

                        ' Any country other than Spain sets emitter type 5. The EU membership
                        ' check used for received invoices is not applied here.
                        If oRow.P_FacturaEmitida.ife_ge1_em <> SysTipos.GeoCountry.valEspana Then
                            oRow.P_FacturaEmitida.ife_std_em = 5
                        End If

                        lstCobrosEmitidas.Add(oRow)

                        ' Adds the batch id once, into the same shared list the received-invoice
                        ' pass fills.
                        If lstEdiEenviAlvirio.Contains(drfacturas.GetInt32(lIdrq)) = False Then
                            lstEdiEenviAlvirio.Add(drfacturas.GetInt32(lIdrq))
                        End If

                    End While

                End If

                ' On a query failure, the catch has already set the error and logged the
                ' exception, so there is no else branch.
                drfacturas.Close()
                drfacturas = Nothing
            End If
            comm.Dispose()
            comm = Nothing

        End Sub

        ''' <summary>
        ''' Follows the same steps as `GetCobrosEmitidas`. It resets `lstPagosRecibidas`, opens its
        ''' own silent-mode connection and reads through `GetPagosRecibidasCab`.
        ''' </summary>
        Private Sub GetPagosRecibidas()
            lstPagosRecibidas = New List(Of Facturas.PagoRecibida)

            Dim oConn As OdbcConnection

            If P_HayError = False Then
                P_Data2.P_SilentMode = True
                oConn = P_Data2.M_DBConnect(True)
            Else
                oConn = Nothing
            End If

            If P_HayError = False Then
                If P_HayError = False AndAlso P_Cancel = False Then
                    NewMessage("Obteniendo pagos recibidas (cab)...", EventLogEntryType.Information)
                    GetPagosRecibidasCab(oConn)
                End If


                ' The connection is closed here when the error flag was clear after connecting,
                ' even if cancellation skipped the read.
                oConn.Close()
                oConn.Dispose()
            End If

        End Sub

    End Class

End Module
