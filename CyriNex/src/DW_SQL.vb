''' <summary>
''' Builds the SQL text for one of six numbered reporting cubes and provides two small helpers for
''' cube output. CubeGetSQL chooses a query shape by cube id (1 to 4, 100, 101). It splices the
''' caller's date column and filter into that query. For cubes 1 to 4 it can also join a temporary
''' #ESTADOAEAT table, which the same batch fills beforehand with the newest Inv_Comm row per
''' invoice. CubeGetFileName and CubeHayAccesoAMedida work only from their arguments, and no method
''' keeps state between calls.
''' </summary>
Public Class DW_SQL

  ''' <summary>
  ''' Returns one SQL batch as text and does not run it. cFldFecha must be a column of the cube's
  ''' main table, because it is placed after that table's prefix inside year(), month() and
  ''' datepart(quarter,…). So ope_year, ope_month and ope_tri all come from that single column.
  ''' cFilter is inserted verbatim after "where", so it must be a complete predicate or the
  ''' statement will not parse.
  ''' </summary>
  Public Function CubeGetSQL(ByRef P_Data As BrisaNex.BrisaNex, ByVal nCubeId As Integer, ByVal cFilter As String, ByVal cAgrupaciones As String, ByVal cMedidasAccesibles As String, ByVal cFldFecha As String, ByVal cInluirEstadoAEAT As String) As String
    Dim cReturn As String
    Dim cFldEstadoAEAT As String
    Dim cSqlEstadoAEAT As String
    ' The flag is compared as text, so only exactly "1" enables the state columns and join. Equals
    ' on a Nothing argument throws before any SQL is built.
    If cInluirEstadoAEAT.Equals("1") Then
      ' Cubes 100 and 101 never splice these fragments in, since they join Inv_Comm themselves.
      ' Any id other than 1 to 4 therefore gets empty fragments.
      If Array.IndexOf({1, 2, 3, 4}, nCubeId) > -1 Then
        Dim cCampoEmiRec As String
        Dim cCampoIfm As String
        ' Cubes 1 and 2 select from Inv_Emitida and cubes 3 and 4 from Inv_Recibida. The join must
        ' use the key column of whichever table that cube reads.
        If Array.IndexOf({1, 2}, nCubeId) > -1 Then
          cCampoEmiRec = "Inv_Emitida"
          cCampoIfm = "ife_id"
        Else
          cCampoEmiRec = "Inv_Recibida"
          cCampoIfm = "ifr_id"
        End If
        ' Both columns end with a comma because the fragment is placed inside the select list
        ' before the cube's final columns. When the fragment is empty, the list stays valid.
        cFldEstadoAEAT = " #ESTADOAEAT.estadoaeat," & " #ESTADOAEAT.tipomensaje,"
        ' Being an inner join, this drops every invoice with no #ESTADOAEAT row. That includes
        ' invoices with no Inv_Comm row and invoices whose codes match no Sys_Tab2 entry, so
        ' turning the flag on can remove rows from the result.
        cSqlEstadoAEAT = " Inner join #ESTADOAEAT on " & cCampoEmiRec & "." & cCampoIfm & " = #ESTADOAEAT.ifm_ifx_id"
      Else
        cFldEstadoAEAT = String.Empty
        cSqlEstadoAEAT = String.Empty
      End If
    Else
      cFldEstadoAEAT = String.Empty
      cSqlEstadoAEAT = String.Empty
    End If
    ' Starting from an empty string means an unmatched cube id yields "" instead of Nothing.
    cReturn = String.Empty

    Select Case nCubeId
      Case 1
        ' Cube 1 gives one row per Inv_Emitida invoice. The constant 1 as cuantos gives a column
        ' whose sum equals the row count. The inner joins to Sys_TipoEmit, Sys_TipoOp and
        ' Geo_Country leave out any invoice lacking a match in one of them.
        cReturn = "select" &
                  " Inv_Emitida.ife_recnif," &
                  "  year(Inv_Emitida." & cFldFecha & ") as ope_year," &
                  " month(Inv_Emitida." & cFldFecha & ") as ope_month," &
                  " Inv_Emitida.ife_eminum," &
                  " datepart(quarter,Inv_Emitida." & cFldFecha & ") as ope_tri," &
                  " Sys_TipoEmit.stf_text," &
                  " Sys_TipoOp.sto_text," &
                  " Inv_Emitida.ife_recnom," &
                  " Pais_Rec.ge1_iso as pais_rec," &
                  " Inv_Emitida.ife_facdat," &
                  " Inv_Emitida.ife_facope," &
                  cFldEstadoAEAT &
                  " 1 as cuantos," &
                  " Inv_Emitida.ife_factot" &
                  " From" &
                  " Inv_Emitida" &
                  " Inner join Sys_TipoEmit on Inv_Emitida.ife_stf_id = Sys_TipoEmit.stf_id" &
                  " Inner join Sys_TipoOp on Inv_Emitida.ife_sto_1 = Sys_TipoOp.sto_id" &
                  " Inner join Geo_Country as Pais_Rec on Inv_Emitida.ife_ge1_re =  Pais_Rec.ge1_id" &
                  cSqlEstadoAEAT &
                  " where " & cFilter &
                  " order by Inv_Emitida.ife_recnif, Inv_Emitida.ife_facope,Inv_Emitida.ife_eminum"
      Case 2
        ' Cube 2 gives one row per Inv_EmitidaIva line, so an invoice with three lines appears
        ' three times, and an invoice with no lines is absent. Sys_TipoIvaRec is optional, and
        ' isnull turns a missing stq_text into ''. Unlike cube 1, there is no cuantos column.
        cReturn = "select" &
                  " Inv_Emitida.ife_recnif," &
                  "  year(Inv_Emitida." & cFldFecha & ") as ope_year," &
                  " month(Inv_Emitida." & cFldFecha & ") as ope_month," &
                  " Inv_Emitida.ife_eminum," &
                  " datepart(quarter,Inv_Emitida." & cFldFecha & ") as ope_tri," &
                  " Sys_TipoEmit.stf_text," &
                  " Sys_TipoOp.sto_text," &
                  " Inv_Emitida.ife_recnom," &
                  " Pais_Rec.ge1_iso as pais_rec," &
                  " Sys_TipoIva.stt_text," &
                  " isnull(Sys_TipoIvaRec.stq_text,'') as stq_text," &
                  " Inv_EmitidaIva.ifv_sujeta," &
                  " Inv_EmitidaIva.ifv_exenta," &
                  " Inv_Emitida.ife_facdat," &
                  " Inv_Emitida.ife_facope," &
                  cFldEstadoAEAT &
                  " Inv_EmitidaIva.ifv_base," &
                  " Inv_EmitidaIva.ifv_cuota," &
                  " Inv_EmitidaIva.ifv_reccuo" &
                  " From" &
                  " Inv_Emitida" &
                  " Inner join Sys_TipoEmit on Inv_Emitida.ife_stf_id = Sys_TipoEmit.stf_id" &
                  " Inner join Inv_EmitidaIva on Inv_EmitidaIva.ifv_ife_id = Inv_Emitida.ife_id" &
                  " Inner join Sys_TipoIva on Inv_EmitidaIva.ifv_stt_id = Sys_TipoIva.stt_id" &
                  " Inner join Sys_TipoOp on Inv_Emitida.ife_sto_1 = Sys_TipoOp.sto_id" &
                  " Inner join Geo_Country as Pais_Rec on Inv_Emitida.ife_ge1_re =  Pais_Rec.ge1_id" &
                  cSqlEstadoAEAT &
                  " left outer join Sys_TipoIvaRec on Inv_EmitidaIva.ifv_stq_id = Sys_TipoIvaRec.stq_id" &
                  " where " & cFilter &
                  " order by Inv_Emitida.ife_recnif, Inv_Emitida.ife_facope,Inv_Emitida.ife_eminum"
      Case 3
        ' Cube 3 follows cube 1's pattern over Inv_Recibida, adding ifr_period, ifr_facdex,
        ' ifr_refext and ifr_faccuo. It orders by ifr_eminif, ifr_facdat and ifr_eminum.
        cReturn = "select" &
                  " Inv_Recibida.ifr_eminif," &
                  "  year(Inv_Recibida." & cFldFecha & ") as ope_year," &
                  " month(Inv_Recibida." & cFldFecha & ") as ope_month," &
                  " Inv_Recibida.ifr_eminum," &
                  " datepart(quarter,Inv_Recibida." & cFldFecha & ") as ope_tri," &
                  " Sys_TipoReci.stc_text," &
                  " Sys_TipoOpRe.stp_text," &
                  " Inv_Recibida.ifr_eminom," &
                  " Pais_Emi.ge1_iso as pais_emi," &
                  " Inv_Recibida.ifr_period," &
                  " Inv_Recibida.ifr_facdat," &
                  " Inv_Recibida.ifr_facope," &
                  " Inv_Recibida.ifr_facdex," &
                  " Inv_Recibida.ifr_refext," &
                  cFldEstadoAEAT &
                  " 1 as cuantos," &
                  " Inv_Recibida.ifr_factot," &
                  " Inv_Recibida.ifr_faccuo" &
                  " From Inv_Recibida" &
                  " Inner join Sys_TipoReci on Inv_Recibida.ifr_stc_id = Sys_TipoReci.stc_id" &
                  " Inner join Sys_TipoOpRe on Inv_Recibida.ifr_stp_1 = Sys_TipoOpRe.stp_id" &
                  " Inner join Geo_Country as Pais_Emi on Inv_Recibida.ifr_ge1_em =  Pais_Emi.ge1_id" &
                  cSqlEstadoAEAT &
                  " where " & cFilter &
                  " order by Inv_Recibida.ifr_eminif, Inv_Recibida.ifr_facdat,Inv_Recibida.ifr_eminum"
      Case 4
        ' Cube 4 follows cube 2's pattern over Inv_RecibidaIva lines. It has one row per line,
        ' inner-joins Sys_TipoIva and left-joins Sys_TipoIvaRec with isnull defaulting to ''.
        cReturn = "select" &
                  " Inv_Recibida.ifr_eminif," &
                  " year(Inv_Recibida." & cFldFecha & ") as ope_year," &
                  " month(Inv_Recibida." & cFldFecha & ") as ope_month," &
                  " Inv_Recibida.ifr_eminum," &
                  " datepart(quarter,Inv_Recibida." & cFldFecha & ") as ope_tri," &
                  " Sys_TipoReci.stc_text," &
                  " Sys_TipoOpRe.stp_text," &
                  " Inv_Recibida.ifr_eminom," &
                  " Pais_Emi.ge1_iso as pais_emi," &
                  " Sys_TipoIva.stt_text," &
                  " isnull(Sys_TipoIvaRec.stq_text,'') as stq_text," &
                  " Inv_RecibidaIva.irv_invsuj," &
                  " Inv_Recibida.ifr_period," &
                  " Inv_Recibida.ifr_facdat," &
                  " Inv_Recibida.ifr_facope," &
                  " Inv_Recibida.ifr_facdex," &
                  " Inv_Recibida.ifr_refext," &
                  cFldEstadoAEAT &
                  " Inv_RecibidaIva.irv_base," &
                  " Inv_RecibidaIva.irv_cuota," &
                  " Inv_RecibidaIva.irv_reccuo" &
                  " From Inv_Recibida" &
                  " Inner join Sys_TipoReci on Inv_Recibida.ifr_stc_id = Sys_TipoReci.stc_id" &
                  " Inner join Inv_RecibidaIva on Inv_RecibidaIva.irv_ifr_id = Inv_Recibida.ifr_id" &
                  " Inner join Sys_TipoIva on Inv_RecibidaIva.irv_stt_id = Sys_TipoIva.stt_id" &
                  " Inner join Sys_TipoOpRe on Inv_Recibida.ifr_stp_1 = Sys_TipoOpRe.stp_id" &
                  " Inner join Geo_Country as Pais_Emi on Inv_Recibida.ifr_ge1_em =  Pais_Emi.ge1_id" &
                  cSqlEstadoAEAT &
                  " left outer join Sys_TipoIvaRec on Inv_RecibidaIva.irv_stq_id = Sys_TipoIvaRec.stq_id" &
                  " where " & cFilter &
                  " order by Inv_Recibida.ifr_recnif, Inv_Recibida.ifr_facdat,Inv_Recibida.ifr_eminum"
      ' Cube 100 joins Inv_Comm directly, so an invoice with several Inv_Comm rows appears once
      ' per row; the #ESTADOAEAT path keeps only the newest. Both state names come from Sys_Tab2
      ' with tb2_tb1_id = 1001, looked up through two different Inv_Comm code columns. Sys_Comm is
      ' optional, and scm_csv falls back to ''.
      Case 100 'Emitidas por el estado del comm'
        cReturn = "select" &
                  " Estado.tb2_name as estado," &
                  " EstadoAEAT.tb2_name as estadoAEAT," &
                  " year(Inv_Emitida." & cFldFecha & ") as ope_year," &
                  " month(Inv_Emitida." & cFldFecha & ") as ope_month," &
                  " Inv_Emitida.ife_recnif," &
                  " Inv_Emitida.ife_eminum," &
                  " datepart(quarter,Inv_Emitida." & cFldFecha & ") as ope_tri," &
                  " Sys_TipoEmit.stf_text," &
                  " Sys_TipoOp.sto_text," &
                  " Inv_Emitida.ife_recnom," &
                  " Pais_Rec.ge1_iso as pais_rec," &
                  " isnull(Sys_Comm.scm_csv,'') as scm_csv," &
                  " Inv_Emitida.ife_facdat," &
                  " Inv_Emitida.ife_facope," &
                  " 1 as cuantos" &
                  " From" &
                  " Inv_Emitida" &
                  " Inner join Sys_TipoEmit on Inv_Emitida.ife_stf_id = Sys_TipoEmit.stf_id" &
                  " Inner join Sys_TipoOp on Inv_Emitida.ife_sto_1 = Sys_TipoOp.sto_id" &
                  " Inner join Geo_Country as Pais_Rec on Inv_Emitida.ife_ge1_re =  Pais_Rec.ge1_id" &
                  " Inner join Inv_Comm on Inv_Comm.ifm_ifx_id = Inv_Emitida.ife_id" &
                  " Inner join Sys_Tab2 as Estado on Inv_Comm.ifm_001001 = Estado.tb2_code and Estado.tb2_tb1_id = 1001" &
                  " Inner join Sys_Tab2 as EstadoAEAT on Inv_Comm.ifm_01001r = EstadoAEAT.tb2_code and EstadoAEAT.tb2_tb1_id = 1001" &
                  " Left outer join Sys_Comm on Inv_Comm.ifm_scm_id = Sys_Comm.scm_id" &
                  " where " & cFilter &
                  " order by Estado.tb2_name, EstadoAEAT.tb2_name, Inv_Emitida.ife_recnif, Inv_Emitida.ife_facope,Inv_Emitida.ife_eminum"
      Case 101 'Recibidas por el estado del comm'
        ' Cube 101 is the same as cube 100 over Inv_Recibida. The same Inv_Comm.ifm_ifx_id column
        ' is matched against ifr_id here and against ife_id in cube 100.
        cReturn = "select" &
                  " Estado.tb2_name as estado," &
                  " EstadoAEAT.tb2_name as estadoAEAT," &
                  " year(Inv_Recibida." & cFldFecha & ") as ope_year," &
                  " month(Inv_Recibida." & cFldFecha & ") as ope_month," &
                  " Inv_Recibida.ifr_eminif," &
                  " Inv_Recibida.ifr_eminum," &
                  " datepart(quarter,Inv_Recibida." & cFldFecha & ") as ope_tri," &
                  " Sys_TipoReci.stc_text," &
                  " Sys_TipoOpRe.stp_text," &
                  " Inv_Recibida.ifr_eminom," &
                  " Pais_Emi.ge1_iso as pais_emi," &
                  " isnull(Sys_Comm.scm_csv,'') as scm_csv," &
                  " Inv_Recibida.ifr_facdat," &
                  " Inv_Recibida.ifr_facope," &
                  " Inv_Recibida.ifr_facdex," &
                  " Inv_Recibida.ifr_refext," &
                  " 1 as cuantos" &
                  " From Inv_Recibida" &
                  " Inner join Sys_TipoReci on Inv_Recibida.ifr_stc_id = Sys_TipoReci.stc_id" &
                  " Inner join Sys_TipoOpRe on Inv_Recibida.ifr_stp_1 = Sys_TipoOpRe.stp_id" &
                  " Inner join Geo_Country as Pais_Emi on Inv_Recibida.ifr_ge1_em =  Pais_Emi.ge1_id" &
                  " Inner join Inv_Comm on Inv_Comm.ifm_ifx_id = Inv_Recibida.ifr_id" &
                  " Inner join Sys_Tab2 as Estado on Inv_Comm.ifm_001001 = Estado.tb2_code and Estado.tb2_tb1_id = 1001" &
                  " Inner join Sys_Tab2 as EstadoAEAT on Inv_Comm.ifm_01001r = EstadoAEAT.tb2_code and EstadoAEAT.tb2_tb1_id = 1001" &
                  " Left outer join Sys_Comm on Inv_Comm.ifm_scm_id = Sys_Comm.scm_id" &
                  " where " & cFilter &
                  " order by Estado.tb2_name, EstadoAEAT.tb2_name, Inv_Recibida.ifr_eminif, Inv_Recibida.ifr_facdat,Inv_Recibida.ifr_eminum"
    End Select

    ' The semicolon ends SET NOCOUNT ON, which T-SQL requires before WITH. The CTE numbers each
    ' ifm_ifx_id's Inv_Comm rows from newest to oldest by ifm_dat_cr, and only rn = 1 is copied
    ' into #ESTADOAEAT. For example, three Inv_Comm rows for id 7 leave one row, the latest. The
    ' table has to be created before the cube query joins it, which is why the order is create,
    ' select, drop.
    If cInluirEstadoAEAT.Equals("1") Then
      cReturn = "SET NOCOUNT ON  ;" &
                "WITH cte AS (" &
                "Select ifm_ifx_id, EstadoAeat.tb2_name as estadoaeat, EstadoMensaje.tb2_name as tipomensaje, ROW_NUMBER() OVER (PARTITION BY ifm_ifx_id ORDER BY ifm_dat_cr DESC) As rn " &
                "FROM Inv_Comm " &
                "Inner join Sys_Tab2 as EstadoAeat on ifm_01001r = EstadoAeat.tb2_code and EstadoAeat.tb2_tb1_id = 1001 " &
                "Inner join Sys_Tab2 as EstadoMensaje on ifm_001001 = EstadoMensaje.tb2_code and EstadoMensaje.tb2_tb1_id = 1001" &
                ") " &
                "Select * Into #ESTADOAEAT From cte Where rn = 1 " &
                cReturn &
                " Drop table #ESTADOAEAT"

    End If

    Return cReturn
  End Function

  ''' <summary>
  ''' Replaces every colon with a hyphen, so "Cubo 10:30" becomes "Cubo 10-30". No other character
  ''' is changed.
  ''' </summary>
  Public Function CubeGetFileName(ByVal cInitName As String) As String
    Return cInitName.Replace(":"c, "-"c)
  End Function

  ''' <summary>
  ''' Treats cMedidasAccesibles as one flag character per measure, with measure ids starting at 1.
  ''' For nIdMedida = 3 it reads the third character. Only "0" denies access, and any other
  ''' character grants it. An id of 0 or one past the string's length makes Substring throw.
  ''' </summary>
  Public Function CubeHayAccesoAMedida(ByVal cMedidasAccesibles As String, ByVal nIdMedida As Integer) As Boolean
    Dim lReturn As Boolean = True

    If cMedidasAccesibles.Substring(nIdMedida - 1, 1) = "0" Then
      lReturn = False
    End If

    Return lReturn
  End Function

End Class
