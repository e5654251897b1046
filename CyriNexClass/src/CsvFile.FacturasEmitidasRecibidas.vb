' Turns a text export of issued and received invoices into in-memory invoice lists. The export is
' a series of sections, each starting with the strIdCab marker. Each processing routine reads the
' whole file, sorts its sections by marker, and opens a LumenWorks CSV reader over each section it
' needs. It reads the header section first to build one invoice per row, then attaches IVA,
' property, rectification, DUA and summary rows by matching their ID_CAB to the invoice id.
' P_HayError is the shared failure flag: once it is set, the remaining steps skip their work, and
' the result list is left as it was.
Imports System.Xml.Serialization
Imports System.Text

Partial Public Module Interfaces

  Partial Public Class CsvFile
    Inherits InxFacturas

#Region " FACTURAS EMITIDAS "

    ''' <summary>
    ''' Fills lstFacturasEmitidas from one file. The header and IVA sections are required. Property
    ''' (Inm), rectification (Rect), rectified-number (RectNum) and summary (Agr) sections are
    ''' optional. Failures are reported through NewMessage and P_HayError rather than by throwing.
    ''' The child sections are read in a fixed order after the headers, because each of them looks
    ''' up invoices that the header loop has already added to the list.
    ''' </summary>
    Private Sub ProcesaFicheroEmitidas(ByVal cFile As String)
      Dim cStrFile As String

      Try
        ' Reads with Encoding.Default, the system ANSI code page, so the file is not decoded as
        ' UTF-8. On any I/O error the text becomes empty and P_HayError makes every later step a
        ' no-op.
        Dim srFile As New IO.StreamReader(cFile, Text.Encoding.Default)
        cStrFile = srFile.ReadToEnd
        srFile.Close()
      Catch ex As Exception
        cStrFile = String.Empty
        P_HayError = True
        NewMessage(ex.Message, EventLogEntryType.Error)
      End Try

      ' Each variable holds the raw text of one section with its strIdCab marker put back. If the
      ' file has two blocks of the same kind, the later block replaces the earlier one.
      Dim strFacCAB As String = String.Empty
      Dim strIvaCAB As String = String.Empty
      Dim strRecCAB As String = String.Empty
      Dim strRecNumCAB As String = String.Empty
      Dim strInmCAB As String = String.Empty
      Dim strAgrCAB As String = String.Empty


      If Not P_HayError Then
        ' Splitting on strIdCab removes the marker itself. RemoveEmptyEntries drops empty
        ' fragments, such as the one before a leading marker, so each block starts with the text
        ' that followed a marker.
        Dim strBloques() As String = cStrFile.Split(New String() {strIdCab}, StringSplitOptions.RemoveEmptyEntries)
        For Each strSubBlock As String In strBloques
          Dim strLineas() As String = strSubBlock.Split(chrSep)

          If strLineas.Length > 0 Then
            ' The second chchrSep-separated field of the block, with trailing spaces removed, is
            ' treated as the section identifier and compared against the known section markers.
            Dim strId As String = strLineas(1).TrimEnd
            If strId.Contains(strIdIva) Then
              ' The marker is prefixed again so the CSV reader sees the section exactly as it
              ' appeared in the file, including its first field.
              strIvaCAB = strIdCab & strSubBlock
              Continue For
            End If

            ' RectNum is tested before Rect. An identifier that contains both markers therefore
            ' goes to the rectified-number section and not to the rectification section.
            If strId.Contains(strIdRectNum) Then
              strRecNumCAB = strIdCab & strSubBlock
              Continue For
            End If

            If strId.Contains(strIdRect) Then
              strRecCAB = strIdCab & strSubBlock
              Continue For
            End If

            If strId.Contains(strIdInm) Then
              strInmCAB = strIdCab & strSubBlock
              Continue For
            End If

            If strId.Contains(strIdAgr) Then
              strAgrCAB = strIdCab & strSubBlock
              Continue For
            End If

            ' The header is recognised by searching the whole block for strIdTipoFact, not just
            ' its identifier. A block that matches none of the tests is dropped without any
            ' message.
            If strSubBlock.Contains(strIdTipoFact) Then
              strFacCAB = strIdCab & strSubBlock
              Continue For
            End If

          End If
        Next
      End If

      ' The header and IVA sections are mandatory. If either is missing, a message is logged and
      ' the import stops before any reader is created.
      If Not P_HayError AndAlso String.IsNullOrEmpty(strFacCAB) Then
        P_HayError = True
        NewMessage("No se ha detectado el apartado de encabezado.", EventLogEntryType.Error)
      End If
      If Not P_HayError AndAlso String.IsNullOrEmpty(strIvaCAB) Then
        P_HayError = True
        NewMessage("No se ha detectado el apartado de registro de IVA.", EventLogEntryType.Error)
      End If

      ' An optional section gets a reader only when it was found and no error has occurred.
      ' Otherwise both its descriptor and its reader stay Nothing, and the loops below test for
      ' Nothing before reading.
      Dim objEmitInm As FACTEMITINM
      Dim objEmitRD As LumenWorks.Framework.IO.Csv.CsvReader
      If Not P_HayError AndAlso Not String.IsNullOrEmpty(strInmCAB) Then
        objEmitInm = New FACTEMITINM
        objEmitRD = GetNewReader(Of FACTEMITINM)(strInmCAB, objEmitInm)
      Else
        objEmitInm = Nothing
        objEmitRD = Nothing
      End If

      Dim objEmitRec As FACTEMITREC
      Dim objEmitRecD As LumenWorks.Framework.IO.Csv.CsvReader
      If Not P_HayError AndAlso Not String.IsNullOrEmpty(strRecCAB) Then
        objEmitRec = New FACTEMITREC
        objEmitRecD = GetNewReader(Of FACTEMITREC)(strRecCAB, objEmitRec)
      Else
        objEmitRec = Nothing
        objEmitRecD = Nothing
      End If

      Dim objEmitRecNum As FACTEMITRECNUM
      Dim objEmitRecNumD As LumenWorks.Framework.IO.Csv.CsvReader
      If Not P_HayError AndAlso Not String.IsNullOrEmpty(strRecNumCAB) Then
        objEmitRecNum = New FACTEMITRECNUM
        objEmitRecNumD = GetNewReader(Of FACTEMITRECNUM)(strRecNumCAB, objEmitRecNum)
      Else
        objEmitRecNum = Nothing
        objEmitRecNumD = Nothing
      End If

      Dim objEmitAgr As FACTEMITAGR
      Dim objEmitAgrD As LumenWorks.Framework.IO.Csv.CsvReader
      If Not P_HayError AndAlso Not String.IsNullOrEmpty(strAgrCAB) Then
        objEmitAgr = New FACTEMITAGR
        objEmitAgrD = GetNewReader(Of FACTEMITAGR)(strAgrCAB, objEmitAgr)
      Else
        objEmitAgr = Nothing
        objEmitAgrD = Nothing
      End If

      Dim objFacCab As FACTEMITCAB
      Dim objFacIva As FACTEMITIVA
      Dim objFacCabD As LumenWorks.Framework.IO.Csv.CsvReader
      Dim objFacIvaD As LumenWorks.Framework.IO.Csv.CsvReader
      ' The header and IVA readers are built and then checked by RevisaColumnasObligatorias
      ' against their descriptor types. A failure in either one blocks the whole import, but every
      ' reader already opened is still disposed at the end.
      If Not P_HayError Then
        objFacCab = New FACTEMITCAB
        objFacCabD = GetNewReader(Of FACTEMITCAB)(strFacCAB, objFacCab)
        objFacIva = New FACTEMITIVA
        objFacIvaD = GetNewReader(Of FACTEMITIVA)(strIvaCAB, objFacIva)
        If Not RevisaColumnasObligatorias(objFacCabD, objFacCab.GetType) Then
          P_HayError = True
        End If
        If Not RevisaColumnasObligatorias(objFacIvaD, objFacIva.GetType) Then
          P_HayError = True
        End If
      Else
        objFacCab = Nothing
        objFacIva = Nothing
        objFacCabD = Nothing
        objFacIvaD = Nothing
        objEmitAgrD = Nothing
      End If

      If Not P_HayError Then
        Dim dateAux As Date = Nothing
        Dim objDatos As Facturas.Emitida = Nothing

        ' The previous list is replaced only here, after all validation has passed. A failed run
        ' therefore leaves the old contents untouched.
        lstFacturasEmitidas = New List(Of Facturas.Emitida)

        Do While objFacCabD.ReadNextRecord
          ' TryParseExact uses strDateFormat with the invariant culture, and its result is
          ' ignored. A blank or malformed date becomes Date.MinValue and no error is raised.
          ' dateAux is reused by the later loops.
          Date.TryParseExact(objFacCabD(objFacCab.FECHA_OPER), strDateFormat, Globalization.CultureInfo.InvariantCulture(), Globalization.DateTimeStyles.None, dateAux)

          Dim objFactExpDate As Date
          Date.TryParseExact(objFacCabD(objFacCab.FECHA_EXP), strDateFormat, Globalization.CultureInfo.InvariantCulture(), Globalization.DateTimeStyles.None, objFactExpDate)

          ' Columns are read by the index stored in each objFacCab field. The M_GetValue lookups
          ' turn raw codes into ids, and CsvGetField reads NUM_FACT_FIN with a False flag.
          objDatos = New Facturas.Emitida With {
            .ife_id = objFacCabD(objFacCab.ID_CAB),
            .ife_acy_id = AcyId,
            .ife_eminif = objFacCabD(objFacCab.NIF_FACT_EMI),
            .ife_eminum = objFacCabD(objFacCab.NUM_FACT),
            .ife_emiter = CsvGetBoolean(objFacCabD(objFacCab.EMIT_TERCERO)),
            .ife_std_em = P_SysTipoDoc.M_GetValue(objFacCabD(objFacCab.TIPO_DOC_EMI)),
            .ife_ge1_em = P_GeoCountries.M_GetValue(objFacCabD(objFacCab.ID_PAIS_EMI)),
            .ife_facope = dateAux,
            .ife_facdat = objFactExpDate,
            .ife_factot = alvirioGetValue(objFacCabD(objFacCab.IMPT_TOT)),
            .ife_faccon = objFacCabD(objFacCab.CONCEPT),
            .ife_recnif = objFacCabD(objFacCab.NIF_RECEP),
            .ife_recnom = objFacCabD(objFacCab.RAZON_RECEPT),
            .ife_std_re = P_SysTipoDoc.M_GetValue(objFacCabD(objFacCab.TIPO_DOC)),
            .ife_ge1_re = P_GeoCountries.M_GetValue(objFacCabD(objFacCab.ID_PAIS)),
            .ife_clirep = objFacCabD(objFacCab.NIF_REPRE),
            .ife_stf_id = P_SysTipoEmit.M_GetValue(objFacCabD(objFacCab.TIPO_FACT)),
            .ife_sto_1 = P_SysTipoOp.M_GetValue(objFacCabD(objFacCab.CLAVE1_FACT)),
            .ife_sto_2 = P_SysTipoOp.M_GetValue(objFacCabD(objFacCab.CLAVE2_FACT)),
            .ife_sto_3 = P_SysTipoOp.M_GetValue(objFacCabD(objFacCab.CLAVE3_FACT)),
            .ife_stg_id = CsvGetByte(objFacCabD(objFacCab.TIPO_DESGLO)),
            .ife_numend = CsvGetField(objFacCabD, objFacCab.NUM_FACT_FIN, False)}

          ' Optional columns carry index -1 when the file lacks them. In that case the property
          ' keeps its default value.
          If objFacCab.REF_EXTERNA > -1 Then
            objDatos.ife_refext = objFacCabD(objFacCab.REF_EXTERNA)
          End If
          If objFacCab.FACT_TERCERO_GAS > -1 Then
            objDatos.ife_tergas = CsvGetBoolean(objFacCabD(objFacCab.FACT_TERCERO_GAS))
          End If
          If objFacCab.FACT_SIN_DESTIN > -1 Then
            objDatos.ife_art61d = CsvGetBoolean(objFacCabD(objFacCab.FACT_SIN_DESTIN))
          End If
          If objFacCab.FACT_GGEEREDEME > -1 Then
            objDatos.ife_ggered = CsvGetBoolean(objFacCabD(objFacCab.FACT_GGEEREDEME))
          End If
          If objFacCab.ENTIDAD_SUCES_NIF > -1 Then
            objDatos.ife_sucnif = objFacCabD(objFacCab.ENTIDAD_SUCES_NIF)
          End If
          If objFacCab.ENTIDAD_SUCES_NOMBRE > -1 Then
            objDatos.ife_sucnam = objFacCabD(objFacCab.ENTIDAD_SUCES_NOMBRE)
          End If
          If objFacCab.PERIODO > -1 Then
            objDatos.ife_period = alvirioGetByte(objFacCabD(objFacCab.PERIODO))
          End If
          If objFacCab.EJERCICIO > -1 Then
            objDatos.ife_ejerci = alvirioGetShort(objFacCabD(objFacCab.EJERCICIO))
          End If
          ' If either the year or the period is still 0, both are taken from the operation date.
          ' For example, when PERIODO is absent but EJERCICIO is read, the period stays 0, so the
          ' read year is also overwritten by the operation date's year. A date that failed to
          ' parse gives year 1 and month 1 here.
          If objDatos.ife_ejerci = 0 OrElse objDatos.ife_period = 0 Then
            objDatos.ife_ejerci = objDatos.ife_facope.Year
            objDatos.ife_period = objDatos.ife_facope.Month
          End If

          ' An empty IVA list is created for every invoice, so the IVA loop can add to it without
          ' checking for Nothing.
          objDatos.P_Ivas = New List(Of Facturas.Emitida.EmitidaIva)
          lstFacturasEmitidas.Add(objDatos)
        Loop


        ' Child rows link to an invoice by parsing ID_CAB as an integer and finding the first
        ' invoice with that ife_id. Find is a linear scan, so cost grows with headers times child
        ' rows. Rows with a non-numeric id or no matching invoice are skipped without a message.
        If Not objEmitRD Is Nothing Then
          Do While objEmitRD.ReadNextRecord
            Dim tmpId As Integer
            If Integer.TryParse(objEmitRD(objEmitInm.ID_CAB), tmpId) Then
              objDatos = lstFacturasEmitidas.Find(Function(x) x.ife_id = tmpId)
              If Not objDatos Is Nothing Then
                ' The first property row for an invoice sets the flag and creates the list. Every
                ' matching row, including the first, is then appended.
                If Not objDatos.P_EsInmuebles Then
                  objDatos.P_EsInmuebles = True
                  objDatos.P_Inmuebles = New List(Of Facturas.Emitida.EmitidaInm)
                End If
                Dim objInm As New Facturas.Emitida.EmitidaInm With {
                  .ifi_inmref = objEmitRD(objEmitInm.REF_CATAS),
                  .ifi_sti_id = CsvGetByte(objEmitRD(objEmitInm.SIT_INM))}
                objDatos.P_Inmuebles.Add(objInm)
              End If
            End If
          Loop
        End If

        ' An invoice may receive several IVA rows. They are appended in file order.
        Do While objFacIvaD.ReadNextRecord
          Dim tmpId As Integer
          If Integer.TryParse(objFacIvaD(objFacIva.ID_CAB), tmpId) Then
            objDatos = lstFacturasEmitidas.Find(Function(x) x.ife_id = tmpId)
            If Not objDatos Is Nothing Then
              Dim objIva As New Facturas.Emitida.EmitidaIva With {
                .ifv_stv_id = CsvGetByte(objFacIvaD(objFacIva.OP_TIPO)),
                .ifv_sujeta = CsvGetBoolean(objFacIvaD(objFacIva.SUJETA)),
                .ifv_stn_id = P_SysTipoNoSuj.M_GetValue(objFacIvaD(objFacIva.NO_SUJ)),
                .ifv_exenta = CsvGetBoolean(objFacIvaD(objFacIva.EXENTA)),
                .ifv_sts_id = P_SysTipoExen.M_GetValue(objFacIvaD(objFacIva.TIPO_SUJ)),
                .ifv_base = alvirioGetValue(objFacIvaD(objFacIva.BASE_IMPO)),
                .ifv_stt_id = P_SysTipoIva.M_GetValue(objFacIvaD(objFacIva.TIPO_IVA)),
                .ifv_cuota = alvirioGetValue(objFacIvaD(objFacIva.CUOTA)),
                .ifv_stq_id = P_SysTipoIvaRec.M_GetValue(objFacIvaD(objFacIva.RECAR_EQUIV)),
                .ifv_reccuo = alvirioGetValue(objFacIvaD(objFacIva.CUOTA_REC_EQUI))}
              objDatos.P_Ivas.Add(objIva)
            End If
          End If
        Loop

        ' Only the first rectification row for an invoice is used. It sets P_EsRectificativa and
        ' creates an empty list of rectified invoices. Later rows for the same invoice are
        ' ignored.
        If Not objEmitRecD Is Nothing Then
          Do While objEmitRecD.ReadNextRecord
            Dim tmpId As Integer
            If Integer.TryParse(objEmitRecD(objEmitRec.ID_CAB), tmpId) Then
              objDatos = lstFacturasEmitidas.Find(Function(x) x.ife_id = tmpId)
              If Not objDatos Is Nothing Then
                If Not objDatos.P_EsRectificativa Then
                  objDatos.P_EsRectificativa = True
                  objDatos.P_EmitidaRec = New Facturas.Emitida.EmitidaRec With {
                    .ifr_str_id = P_SysTipoRec.M_GetValue(objEmitRecD(objEmitRec.TIPO_RECT)),
                    .ifr_recbas = alvirioGetValue(objEmitRecD(objEmitRec.BASE_RECT)),
                    .ifr_reccuo = alvirioGetValue(objEmitRecD(objEmitRec.CUOTA_RECT)),
                    .ifr_recacu = alvirioGetValue(objEmitRecD(objEmitRec.CUOTA_REC_EQUI))}
                  objDatos.P_EmitidaRec.P_RecFacturas = New List(Of Facturas.Emitida.EmitidaRec.RecFactura)
                End If
              End If
            End If
          Loop
        End If

        ' This loop depends on the rectification loop having run first. Rows for an invoice that
        ' has no rectification row fail the P_EsRectificativa test and are dropped. Moving this
        ' loop earlier would drop every row.
        If Not objEmitRecNumD Is Nothing Then
          Do While objEmitRecNumD.ReadNextRecord
            Dim tmpId As Integer
            If Integer.TryParse(objEmitRecNumD(objEmitRecNum.ID_CAB), tmpId) Then
              objDatos = lstFacturasEmitidas.Find(Function(x) x.ife_id = tmpId)
              If Not objDatos Is Nothing AndAlso objDatos.P_EsRectificativa Then
                Date.TryParseExact(objEmitRecNumD(objEmitRecNum.FECHA_FACT_RECT), strDateFormat, Globalization.CultureInfo.InvariantCulture(), Globalization.DateTimeStyles.None, dateAux)
                objDatos.P_EmitidaRec.P_RecFacturas.Add(
                  New Facturas.Emitida.EmitidaRec.RecFactura With {
                    .irt_recdat = dateAux,
                    .irt_recnum = objEmitRecNumD(objEmitRecNum.ID_FACT_RECT)})
              End If
            End If
          Loop
        End If
        If Not objEmitAgrD Is Nothing Then
          Do While objEmitAgrD.ReadNextRecord
            Dim tmpId As Integer
            If Integer.TryParse(objEmitAgrD(objEmitAgr.ID_CAB), tmpId) Then
              objDatos = lstFacturasEmitidas.Find(Function(x) x.ife_id = tmpId)
              ' Summary rows attach only to invoices whose ife_stf_id equals 8. For any other type
              ' the row is ignored, even when its id matches.
              If Not objDatos Is Nothing AndAlso objDatos.ife_stf_id = 8 Then
                If Not objDatos.P_EsResumen Then
                  objDatos.P_EsResumen = True
                  objDatos.P_Tickets = New List(Of Facturas.Emitida.EmitidaAgr)
                End If
                ' dateAux is overwritten on every row. If parsing fails it becomes Date.MinValue,
                ' so no date carries over from the previous row.
                Date.TryParseExact(objEmitAgrD(objEmitAgr.FAC_DAT), strDateFormat, Globalization.CultureInfo.InvariantCulture(), Globalization.DateTimeStyles.None, dateAux)
                objDatos.P_Tickets.Add(
                  New Facturas.Emitida.EmitidaAgr With {
                    .ife_eminum = objEmitAgrD(objEmitAgr.FAC_NUM),
                    .ife_facdat = dateAux})
              End If
            End If
          Loop
        End If
      End If

      ' Each reader is disposed only if it was created. The optional readers, and all readers
      ' after an early error, may be Nothing.
      If Not objFacCabD Is Nothing Then
        objFacCabD.Dispose()
        objFacCabD = Nothing
      End If
      If Not objFacIvaD Is Nothing Then
        objFacIvaD.Dispose()
        objFacIvaD = Nothing
      End If
      If Not objEmitRecD Is Nothing Then
        objEmitRecD.Dispose()
        objEmitRecD = Nothing
      End If
      If Not objEmitRecNumD Is Nothing Then
        objEmitRecNumD.Dispose()
        objEmitRecNumD = Nothing
      End If
      If Not objEmitRD Is Nothing Then
        objEmitRD.Dispose()
        objEmitRD = Nothing
      End If
      If Not objEmitAgrD Is Nothing Then
        objEmitAgrD.Dispose()
        objEmitAgrD = Nothing
      End If

    End Sub

#End Region

#Region " FACTURAS RECIBIDAS "

    ''' <summary>
    ''' Fills lstFacturasRecibidas from one file. It follows the same read, split, validate and
    ''' attach sequence as the issued-invoice routine. Its optional sections are DUA, rectification
    ''' and rectified-number; there is no property or summary section.
    ''' </summary>
    Private Sub ProcesaFicheroRecibidas(ByVal cFile As String)
      Dim cStrFile As String

      Try
        Dim srFile As New IO.StreamReader(cFile, Text.Encoding.Default)
        cStrFile = srFile.ReadToEnd
        srFile.Close()
      Catch ex As Exception
        cStrFile = String.Empty
        P_HayError = True
        NewMessage(ex.Message, EventLogEntryType.Error)
      End Try

      Dim strFacCAB As String = String.Empty
      Dim strIvaCAB As String = String.Empty
      Dim strRecCAB As String = String.Empty
      Dim strRecNumCAB As String = String.Empty
      Dim strDuaCAB As String = String.Empty

      If Not P_HayError Then
        ' The split works as in the issued routine: the strIdCab marker is removed and empty
        ' fragments are dropped.
        Dim strBloques() As String = cStrFile.Split(New String() {strIdCab}, StringSplitOptions.RemoveEmptyEntries)
        For Each strSubBlock As String In strBloques
          Dim strLineas() As String = strSubBlock.Split(chrSep)

          If strLineas.Length > 0 Then
            Dim strId As String = strLineas(1).TrimEnd
            If strId.Contains(strIdIva) Then
              strIvaCAB = strIdCab & strSubBlock
              Continue For
            End If

            ' RectNum is again tested before Rect, so an identifier containing both markers is
            ' classed as rectified-number.
            If strId.Contains(strIdRectNum) Then
              strRecNumCAB = strIdCab & strSubBlock
              Continue For
            End If

            If strId.Contains(strIdRect) Then
              strRecCAB = strIdCab & strSubBlock
              Continue For
            End If

            If strId.Contains(strIdDua) Then
              strDuaCAB = strIdCab & strSubBlock
              Continue For
            End If

            ' Split has already removed every occurrence of strIdCab, so no block still contains
            ' it. This test therefore succeeds for any block not claimed above: that block becomes
            ' the header, and the last such block wins.
            If Not strSubBlock.Contains(strIdCab) Then
              strFacCAB = strIdCab & strSubBlock
              Continue For
            End If

          End If
        Next
      End If

      ' These checks do not test P_HayError first. A file that could not be read therefore also
      ' logs both missing-section messages.
      If String.IsNullOrEmpty(strFacCAB) Then
        P_HayError = True
        NewMessage("No se ha detectado el apartado de encabezado.", EventLogEntryType.Error)
      End If
      If String.IsNullOrEmpty(strIvaCAB) Then
        P_HayError = True
        NewMessage("No se ha detectado el apartado de registro de IVA.", EventLogEntryType.Error)
      End If

      Dim objRecDua As FACTRECIDUA
      Dim objRecDuaD As LumenWorks.Framework.IO.Csv.CsvReader
      If Not P_HayError AndAlso Not String.IsNullOrEmpty(strDuaCAB) Then
        objRecDua = New FACTRECIDUA
        objRecDuaD = GetNewReader(Of FACTRECIDUA)(strDuaCAB, objRecDua)
      Else
        objRecDua = Nothing
        objRecDuaD = Nothing
      End If

      Dim objRecRec As FACTRECIREC
      Dim objRecRecD As LumenWorks.Framework.IO.Csv.CsvReader
      If Not P_HayError AndAlso Not String.IsNullOrEmpty(strRecCAB) Then
        objRecRec = New FACTRECIREC
        objRecRecD = GetNewReader(Of FACTRECIREC)(strRecCAB, objRecRec)
      Else
        objRecRec = Nothing
        objRecRecD = Nothing
      End If

      Dim objRecNum As FACTRECIRECNUM
      Dim objRecNumD As LumenWorks.Framework.IO.Csv.CsvReader
      If Not P_HayError AndAlso Not String.IsNullOrEmpty(strRecNumCAB) Then
        objRecNum = New FACTRECIRECNUM
        objRecNumD = GetNewReader(Of FACTRECIRECNUM)(strRecNumCAB, objRecNum)
      Else
        objRecNum = Nothing
        objRecNumD = Nothing
      End If

      Dim objFacCab As FACTRECICAB
      Dim objFacIva As FACTRECIIVA
      Dim objFacCabD As LumenWorks.Framework.IO.Csv.CsvReader
      Dim objFacIvaD As LumenWorks.Framework.IO.Csv.CsvReader
      ' The required-column check runs on both the header and the IVA section. Either failure
      ' prevents the list from being built.
      If Not P_HayError Then
        objFacCab = New FACTRECICAB
        objFacCabD = GetNewReader(Of FACTRECICAB)(strFacCAB, objFacCab)
        objFacIva = New FACTRECIIVA
        objFacIvaD = GetNewReader(Of FACTRECIIVA)(strIvaCAB, objFacIva)
        If Not RevisaColumnasObligatorias(objFacCabD, objFacCab.GetType) Then
          P_HayError = True
        End If
        If Not RevisaColumnasObligatorias(objFacIvaD, objFacIva.GetType) Then
          P_HayError = True
        End If
      Else
        objFacCab = Nothing
        objFacIva = Nothing
        objFacCabD = Nothing
        objFacIvaD = Nothing
      End If

      If Not P_HayError Then
        ' The result list is recreated only once all checks have passed.
        lstFacturasRecibidas = New List(Of Facturas.Recibida)
        Do While objFacCabD.ReadNextRecord

          Dim objIssueDate As Date
          ' Three dates are read from each header row. FECHA_OPER goes to ifr_facope, FECHA_EXP to
          ' ifr_facdex, and FECHA_CONT to ifr_facdat. An unparseable value becomes Date.MinValue.
          Date.TryParseExact(objFacCabD(objFacCab.FECHA_OPER), strDateFormat, Globalization.CultureInfo.InvariantCulture(), Globalization.DateTimeStyles.None, objIssueDate)

          Dim objFactExpDate As Date
          Date.TryParseExact(objFacCabD(objFacCab.FECHA_EXP), strDateFormat, Globalization.CultureInfo.InvariantCulture(), Globalization.DateTimeStyles.None, objFactExpDate)

          Dim objNoteDate As Date
          Date.TryParseExact(objFacCabD(objFacCab.FECHA_CONT), strDateFormat, Globalization.CultureInfo.InvariantCulture(), Globalization.DateTimeStyles.None, objNoteDate)

          Dim objDatos As New Facturas.Recibida With {
            .ifr_id = objFacCabD(objFacCab.ID_CAB),
            .ifr_acy_id = AcyId,
            .ifr_stc_id = P_SysTipoReci.M_GetValue(objFacCabD(objFacCab.TIPO_FACT)),
            .ifr_stp_1 = P_SysTipoOpRe.M_GetValue(objFacCabD(objFacCab.CLAVE1_FACT)),
            .ifr_stp_2 = P_SysTipoOpRe.M_GetValue(objFacCabD(objFacCab.CLAVE2_FACT)),
            .ifr_stp_3 = P_SysTipoOpRe.M_GetValue(objFacCabD(objFacCab.CLAVE3_FACT)),
            .ifr_facdat = objNoteDate,
            .ifr_facope = objIssueDate,
            .ifr_facdex = objFactExpDate,
            .ifr_factot = alvirioGetValue(objFacCabD(objFacCab.IMPT_TOT)),
            .ifr_faccuo = alvirioGetValue(objFacCabD(objFacCab.CUOTA_DEDUC)),
            .ifr_faccon = objFacCabD(objFacCab.CONCEPT),
            .ifr_eminif = objFacCabD(objFacCab.NIF_FACT_EMI),
            .ifr_emirep = objFacCabD(objFacCab.NIF_REPRE_EMI),
            .ifr_eminom = objFacCabD(objFacCab.RAZON_EMI),
            .ifr_ge1_em = P_GeoCountries.M_GetValue(objFacCabD(objFacCab.ID_PAIS_EMI)),
            .ifr_eminum = objFacCabD(objFacCab.NUM_FACT),
            .ifr_std_em = P_SysTipoDoc.M_GetValue(objFacCabD(objFacCab.TIPO_DOC_EMI)),
            .ifr_recnif = objFacCabD(objFacCab.NIF_RECEP),
            .ifr_ge1_re = P_GeoCountries.M_GetValue(objFacCabD(objFacCab.ID_PAIS_RECEP)),
            .ifr_std_re = P_SysTipoDoc.M_GetValue(objFacCabD(objFacCab.TIPO_DOC_RECEP)),
            .ifr_numend = CsvGetField(objFacCabD, objFacCab.NUM_FACT_FIN, False)}
          If objFacCab.REF_EXTERNA > -1 Then
            objDatos.ifr_refext = objFacCabD(objFacCab.REF_EXTERNA)
          End If
          If objFacCab.FACT_GGEEREDEME > -1 Then
            objDatos.ifr_ggered = CsvGetBoolean(objFacCabD(objFacCab.FACT_GGEEREDEME))
          End If
          If objFacCab.ENTIDAD_SUCES_NIF > -1 Then
            objDatos.ifr_sucnif = objFacCabD(objFacCab.ENTIDAD_SUCES_NIF)
          End If
          If objFacCab.ENTIDAD_SUCES_NOMBRE > -1 Then
            objDatos.ifr_sucnam = objFacCabD(objFacCab.ENTIDAD_SUCES_NOMBRE)
          End If
          ' When the PERIODO column is absent, the period and year come from ifr_facdat, the
          ' FECHA_CONT date, not from the operation date. When the column is present, both period
          ' and year are read from the file and there is no fallback for a zero value.
          If objFacCab.PERIODO = -1 Then
            objDatos.ifr_period = objDatos.ifr_facdat.Month
            objDatos.ifr_ejerci = objDatos.ifr_facdat.Year
          Else
            objDatos.ifr_period = alvirioGetByte(objFacCabD(objFacCab.PERIODO))
            objDatos.ifr_ejerci = alvirioGetShort(objFacCabD(objFacCab.EJERCICIO))
          End If

          ' An empty IVA list is created for each invoice, so IVA rows can be appended directly.
          objDatos.P_Ivas = New List(Of Facturas.Recibida.RecibidaIva)
          lstFacturasRecibidas.Add(objDatos)
        Loop

        Dim objRegFact As Facturas.Recibida = Nothing
        ' IVA rows are matched by integer ID_CAB against ifr_id. Unmatched or non-numeric rows are
        ' skipped, and matching rows are appended in file order.
        Do While objFacIvaD.ReadNextRecord
          Dim tmpId As Integer
          If Integer.TryParse(objFacIvaD(objFacIva.ID_CAB), tmpId) Then
            objRegFact = lstFacturasRecibidas.Find(Function(x) x.ifr_id = tmpId)
            If Not objRegFact Is Nothing Then
              Dim objIva As New Facturas.Recibida.RecibidaIva With {
                .irv_invsuj = CsvGetBoolean(objFacIvaD(objFacIva.INV_SUJ)),
                .irv_stt_id = P_SysTipoIva.M_GetValue(objFacIvaD(objFacIva.TIPO_IVA)),
                .irv_base = alvirioGetValue(objFacIvaD(objFacIva.BASE_IMPO)),
                .irv_cuota = alvirioGetValue(objFacIvaD(objFacIva.CUOTA)),
                .irv_stq_id = P_SysTipoIvaRec.M_GetValue(objFacIvaD(objFacIva.RECAR_EQUIV)),
                .irv_reccuo = alvirioGetValue(objFacIvaD(objFacIva.CUOTA_REC_EQUI)),
                .irv_ivagyp = alvirioGetValue(objFacIvaD(objFacIva.IVA_REAGYP)),
                .irv_impgyp = alvirioGetValue(objFacIvaD(objFacIva.IMP_REAGYP))}
              objRegFact.P_Ivas.Add(objIva)
            End If
          End If
        Loop

        ' Only the first DUA row for an invoice is stored, with its number and parsed date.
        ' Further DUA rows for that invoice are ignored.
        If Not objRecDuaD Is Nothing Then
          Dim tmpId As Integer
          Do While objRecDuaD.ReadNextRecord
            If Integer.TryParse(objRecDuaD(objRecDua.ID_CAB), tmpId) Then
              objRegFact = lstFacturasRecibidas.Find(Function(x) x.ifr_id = tmpId)
              If Not objRegFact Is Nothing Then
                If Not objRegFact.P_EsDUA Then
                  objRegFact.P_EsDUA = True
                  Dim objDatFact As Date
                  Date.TryParseExact(objRecDuaD(objRecDua.FECH_DUA), strDateFormat, Globalization.CultureInfo.InvariantCulture(), Globalization.DateTimeStyles.None, objDatFact)
                  objRegFact.P_Dua = New Facturas.Recibida.RecibidaDua With {
                    .iru_number = objRecDuaD(objRecDua.NUM_DUA),
                    .iru_date = objDatFact}
                End If
              End If
            End If
          Loop
        End If

        ' The first rectification row for an invoice creates its RecibidaRec and an empty list of
        ' rectified invoices. Later rows for the same invoice have no effect.
        If Not objRecRecD Is Nothing Then
          Dim tmpId As Integer
          Do While objRecRecD.ReadNextRecord
            If Integer.TryParse(objRecRecD(objRecRec.ID_CAB), tmpId) Then
              objRegFact = lstFacturasRecibidas.Find(Function(x) x.ifr_id = tmpId)
              If Not objRegFact Is Nothing Then
                If Not objRegFact.P_EsRectificativa Then
                  objRegFact.P_EsRectificativa = True
                  objRegFact.P_RecibidaRec = New Facturas.Recibida.RecibidaRec With {
                    .irr_str_id = P_SysTipoRec.M_GetValue(objRecRecD(objRecRec.TIPO_RECT)),
                    .irr_recbas = alvirioGetValue(objRecRecD(objRecRec.BASE_RECT)),
                    .irr_reccuo = alvirioGetValue(objRecRecD(objRecRec.CUOTA_RECT)),
                    .irr_recacu = alvirioGetValue(objRecRecD(objRecRec.CUOTA_REC_EQUI))}
                  objRegFact.P_RecibidaRec.P_RecFacturas = New List(Of Facturas.Recibida.RecibidaRec.RecFactura)
                End If
              End If
            End If
          Loop
        End If

        ' This loop must run after the rectification loop. Rows whose invoice has not been marked
        ' as rectifying are discarded.
        If Not objRecNumD Is Nothing Then
          Dim tmpId As Integer
          Dim objRecFact As Date
          Do While objRecNumD.ReadNextRecord
            If Integer.TryParse(objRecNumD(objRecNum.ID_CAB), tmpId) Then
              objRegFact = lstFacturasRecibidas.Find(Function(x) x.ifr_id = tmpId)
              If Not objRegFact Is Nothing AndAlso objRegFact.P_EsRectificativa Then
                ' objRecFact is declared outside the loop, but TryParseExact writes to it on every
                ' row, storing Date.MinValue on failure. A row never inherits the previous row's
                ' date.
                Date.TryParseExact(objRecNumD(objRecNum.FECHA_FACT_RECT), strDateFormat, Globalization.CultureInfo.InvariantCulture(), Globalization.DateTimeStyles.None, objRecFact)
                objRegFact.P_RecibidaRec.P_RecFacturas.Add(
                  New Facturas.Recibida.RecibidaRec.RecFactura With {
                  .irn_recnum = objRecNumD(objRecNum.ID_FACT_RECT),
                  .irn_recdat = objRecFact})
              End If
            End If
          Loop
        End If
      End If

      ' Every reader that was created is disposed here. Readers for sections that were absent, or
      ' never opened because of an error, are Nothing and are skipped.
      If Not objFacCabD Is Nothing Then
        objFacCabD.Dispose()
        objFacCabD = Nothing
      End If
      If Not objFacIvaD Is Nothing Then
        objFacIvaD.Dispose()
        objFacIvaD = Nothing
      End If
      If Not objRecRecD Is Nothing Then
        objRecRecD.Dispose()
        objRecRecD = Nothing
      End If
      If Not objRecNumD Is Nothing Then
        objRecNumD.Dispose()
        objRecNumD = Nothing
      End If
      If Not objRecDuaD Is Nothing Then
        objRecDuaD.Dispose()
        objRecDuaD = Nothing
      End If
    End Sub

#End Region

  End Class

End Module
