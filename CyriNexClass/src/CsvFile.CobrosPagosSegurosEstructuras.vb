' Loads four kinds of CSV file (cash collections, collections of issued invoices, payments of
' received invoices and insurance operations) into the lists lstCobrosMetalico, lstCobrosEmitidas,
' lstPagosRecibidas and lstOperacionSeguro. Each loader reads the whole file into one string and
' passes it, with a column-map object, to GetNewReader. It then reads each record through the
' map's fields, which hold column indices and start at -1. The shared flag P_HayError both records
' failures and gates every later step. Once it is set by an unreadable or empty file, a bad
' invoice date or an over-long identifier, rows stop being added. The private classes are column
' maps of the same shape; their Description attributes mark required columns, which
' RevisaColumnasObligatorias checks by field name, and CsvGetField, CsvGetByte and CsvGetBoolean
' turn absent or empty values into defaults.
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Text
Imports System.IO
Imports System.Reflection
Imports System.Globalization
Imports LumenWorks.Framework.IO.Csv
Imports CyriNexClass.Facturas
Imports System.Data.SqlClient
Imports System.ComponentModel
Partial Public Module Interfaces

    Partial Public Class CsvFile : Inherits InxFacturas

        ''' <summary>
        ''' Fills lstCobrosMetalico with one CobroMetalico per CSV record. The order is fixed: read
        ''' the file, check that it is not empty, build the reader over the COBROMETALICOCAB map,
        ''' convert the rows, then dispose the reader. The other three loaders follow the same
        ''' order.
        ''' </summary>
        Private Sub ProcesaFicheroCobroMetalico(ByVal cFile As String)
            Dim cEncabezado, cContenido As String
            Dim oReader As CsvReader
            Dim oCab As COBROMETALICOCAB

            ' The whole file is read into memory in one call. StreamReader decodes it with
            ' Encoding.Default unless the file begins with a byte-order mark, which the reader
            ' honours.
            Try
                Dim oStream As New StreamReader(cFile, Encoding.Default)
                cContenido = oStream.ReadToEnd()
                oStream.Close()
                ' cEncabezado receives the entire content, not a single header line; this full
                ' text is what GetNewReader parses.
                cEncabezado = cContenido
            Catch ex As Exception
                ' A read failure such as a missing or locked file is logged and flagged instead of
                ' being raised. The empty strings set here also trip the emptiness check below, so
                ' that case logs two messages.
                cContenido = String.Empty
                cEncabezado = String.Empty
                P_HayError = True
                NewMessage(ex.Message, EventLogEntryType.Error)
            End Try

            ' This check does not consult P_HayError, so an empty file and a failed read are both
            ' reported here.
            If String.IsNullOrEmpty(cEncabezado) Then
                P_HayError = True
                NewMessage("No se ha detectado el apartado de encabezado.", EventLogEntryType.Error)
            End If

            ' Parsing starts only while P_HayError is False. The flag is never cleared in this
            ' method, so a flag left set by an earlier step also skips this file and leaves
            ' lstCobrosMetalico as it was.
            If Not P_HayError Then
                oCab = New COBROMETALICOCAB()
                oReader = GetNewReader(Of COBROMETALICOCAB)(cEncabezado, oCab)
            Else
                ' Both are set to Nothing so that the dispose check at the end works on every
                ' path.
                oCab = Nothing
                oReader = Nothing
            End If

            If Not P_HayError Then
                ' The list is replaced rather than appended to, so a second successful call
                ' discards the rows of the first.
                lstCobrosMetalico = New List(Of CobroMetalico)
                While oReader.ReadNextRecord()
                    ' Each oReader(oCab.X) reads the column whose index is stored in field X of
                    ' the map. AcyId comes from the class, not from the file. If the ID or year
                    ' text is not numeric, CInt or CShort throws and leaves the method; only the
                    ' length check below is turned into a flagged error.
                    Dim oCobro As New CobroMetalico With {
                        .icm_id = CInt(oReader(oCab.ID_CAB)),
                        .icm_acy_id = AcyId,
                        .icm_eminif = oReader(oCab.NIF_FACT_EMI),
                        .icm_nifrep = oReader(oCab.NIF_REPRE),
                        .icm_ge1_em = P_GeoCountries.M_GetValue(oReader(oCab.ID_PAIS_EMI)),
                        .icm_year = CShort(oReader(oCab.EJERCICIO)),
                        .icm_factot = alvirioGetValue(oReader(oCab.IMPT_TOT)),
                        .icm_recnom = oReader(oCab.RAZON_RECEPT),
                        .icm_recnif = oReader(oCab.NIF_RECEP),
                        .icm_ge1_re = P_GeoCountries.M_GetValue(oReader(oCab.ID_PAIS)),
                        .icm_std_em = P_SysTipoDoc.M_GetValue(oReader(oCab.TIPO_DOC_EMI)),
                        .icm_std_re = P_SysTipoDoc.M_GetValue(oReader(oCab.TIPO_DOC)),
                        .icm_eminum = oReader(oCab.NUM_COBRO)
                    }
                    With oCobro
                        ' Only the declarant's NIF is measured. The failing row is not added, but
                        ' earlier rows stay in the list. Example: if the third record's NIF has 21
                        ' characters, the list keeps two rows and P_HayError is True. MsgBox is
                        ' modal, so loading waits until the user closes it.
                        If .icm_eminif.Length > 20 Then
                            MsgBox("La línea " & .icm_id & " de cobro en metálico contiene un NIF de una longitud superior a la permitida, No se puede continuar.", MsgBoxStyle.Exclamation)
                            P_HayError = True
                            Exit While
                        End If
                    End With
                    lstCobrosMetalico.Add(oCobro)
                End While
            End If

            ' Runs after a normal end, after Exit While, and when parsing was skipped, in which
            ' case oReader is Nothing.
            If oReader IsNot Nothing Then
                oReader.Dispose()
                oReader = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Fills lstCobrosEmitidas from a file of collections on issued invoices. Each collection
        ''' carries a FacturaEmitidaCab that describes the invoice it settles instead of naming it
        ''' by id.
        ''' </summary>
        Private Sub ProcesaFicheroCobroEmitidas(ByVal cFile As String)
            Dim cEncabezado, cContenido As String
            Dim oReader As CsvReader
            Dim oCab As COBROEMITCAB

            Try
                Dim oStream As New StreamReader(cFile, Encoding.Default)
                cContenido = oStream.ReadToEnd()
                oStream.Close()
                cEncabezado = cContenido
            Catch ex As Exception
                cContenido = String.Empty
                cEncabezado = String.Empty
                P_HayError = True
                NewMessage(ex.Message, EventLogEntryType.Error)
            End Try

            If String.IsNullOrEmpty(cEncabezado) Then
                P_HayError = True
                NewMessage("No se ha detectado el apartado de encabezado.", EventLogEntryType.Error)
            End If

            If Not P_HayError Then
                oCab = New COBROEMITCAB()
                oReader = GetNewReader(Of COBROEMITCAB)(cEncabezado, oCab)
            Else
                oCab = Nothing
                oReader = Nothing
            End If

            If Not P_HayError Then
                ' The list is replaced on each run that gets past the file checks.
                lstCobrosEmitidas = New List(Of CobroEmitida)
                While oReader.ReadNextRecord()
                    Dim dFechaOpe As DateTime
                    ' An operation date that is empty or does not match strDateFormat becomes
                    ' DateTime.MinValue, which the review flags as a missing date. The invoice date
                    ' finds the invoice, so one that does not parse stops the load.
                    DateTime.TryParseExact(oReader(oCab.FECHA_OPER), strDateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, dFechaOpe)
                    ' The issue date is parsed before anything is built, so a row that fails here
                    ' leaves no partial CobroEmitida behind.
                    Dim dFechaExp As DateTime
                    ' Matching requires the exact strDateFormat pattern under the invariant
                    ' culture, so extra spaces or another separator also fail. Unlike the NIF
                    ' check, this failure goes to NewMessage and not to a message box.
                    If Not DateTime.TryParseExact(oReader(oCab.FECHA_EXP), strDateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, dFechaExp) Then
                        P_HayError = True
                        NewMessage("La línea " & oReader(oCab.ID_CAB) & " de cobro de factura emitida no tiene una fecha de factura válida, No se puede continuar.", EventLogEntryType.Error)
                        Exit While
                    End If
                    ' ice_ife_id is 0 because the file carries no invoice id. The invoice is
                    ' instead identified through P_FacturaEmitida by issuer NIF, country, document
                    ' type, issue date and number.
                    Dim oCobro As New CobroEmitida With {
                        .ice_id = CInt(oReader(oCab.ID_CAB)),
                        .ice_ife_id = 0,
                        .ice_stm_id = P_SysTipoMedio.M_GetValue(oReader(oCab.MEDIO_COBRO)),
                        .ice_datope = dFechaOpe,
                        .ice_total = alvirioGetValue(oReader(oCab.IMPT_TOT)),
                        .ice_accoun = oReader(oCab.CUENTA_COBRO),
                        .ice_eminum = oReader(oCab.NUM_COBRO)
                    }
                    ' The issuer's country goes through GetPais here, while the other loaders map
                    ' the same kind of column with P_GeoCountries.M_GetValue.
                    oCobro.P_FacturaEmitida = New FacturaEmitidaCab With {
                        .ife_acy_id = AcyId,
                        .ife_eminif = oReader(oCab.NIF_FACT_EMI),
                        .ife_ge1_em = GetPais(oReader(oCab.ID_PAIS_EMI)),
                        .ife_std_em = P_SysTipoDoc.M_GetValue(oReader(oCab.TIPO_DOC_EMI)),
                        .ife_facdat = dFechaExp,
                        .ife_eminum = oReader(oCab.NUM_FACT)
                    }
                    With oCobro
                        ' The NIF being measured is the invoice issuer's, taken from the nested
                        ' invoice. The rule and the outcome are the same as in the cash loader:
                        ' rows read before this one are kept, and this one is dropped.
                        If .P_FacturaEmitida.ife_eminif.Length > 20 Then
                            MsgBox("La línea " & .ice_id & " de cobro de factura emitida contiene un NIF de una longitud superior a la permitida, No se puede continuar.", MsgBoxStyle.Exclamation)
                            P_HayError = True
                            Exit While
                        End If
                    End With
                    ' A row reaches the list only after both the date check and the NIF check
                    ' pass.
                    lstCobrosEmitidas.Add(oCobro)
                End While
            End If

            If oReader IsNot Nothing Then
                oReader.Dispose()
                oReader = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Fills lstPagosRecibidas from a file of payments on received invoices. It mirrors the
        ''' issued-invoice loader, with a FacturaRecibidaCab describing the paid invoice.
        ''' </summary>
        Private Sub ProcesaFicheroPagosRecibidas(ByVal cFile As String)
            Dim cEncabezado, cContenido As String
            Dim oReader As CsvReader
            Dim oCab As PAGORECICAB

            Try
                Dim oStream As New StreamReader(cFile, Encoding.Default)
                cContenido = oStream.ReadToEnd()
                oStream.Close()
                cEncabezado = cContenido
            Catch ex As Exception
                cContenido = String.Empty
                cEncabezado = String.Empty
                P_HayError = True
                NewMessage(ex.Message, EventLogEntryType.Error)
            End Try

            If String.IsNullOrEmpty(cEncabezado) Then
                P_HayError = True
                NewMessage("No se ha detectado el apartado de encabezado.", EventLogEntryType.Error)
            End If

            If Not P_HayError Then
                oCab = New PAGORECICAB()
                oReader = GetNewReader(Of PAGORECICAB)(cEncabezado, oCab)
            Else
                oCab = Nothing
                oReader = Nothing
            End If

            If Not P_HayError Then
                ' Replaced on each run that gets past the file checks, so rows from an earlier
                ' file are dropped.
                lstPagosRecibidas = New List(Of PagoRecibida)
                While oReader.ReadNextRecord()
                    Dim dFechaOpe As DateTime
                    ' As in the issued-invoice loader, the parse result is ignored, so a blank or
                    ' malformed payment date becomes the default DateTime rather than stopping the
                    ' load.
                    DateTime.TryParseExact(oReader(oCab.FECHA_OPER), strDateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, dFechaOpe)
                    Dim dFechaExp As DateTime
                    ' An invalid invoice date stops the loop before the PagoRecibida is created,
                    ' so the list holds only the rows before this one.
                    If Not DateTime.TryParseExact(oReader(oCab.FECHA_EXP), strDateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, dFechaExp) Then
                        P_HayError = True
                        NewMessage("La línea " & oReader(oCab.ID_CAB) & " de pago de factura recibida no tiene una fecha de factura válida, No se puede continuar.", EventLogEntryType.Error)
                        Exit While
                    End If
                    ' icr_ifr_id starts at 0. The invoice is known only through the fields of
                    ' P_FacturaRecibida set just below.
                    Dim oPago As New PagoRecibida With {
                        .icr_id = CInt(oReader(oCab.ID_CAB)),
                        .icr_ifr_id = 0,
                        .icr_stm_id = P_SysTipoMedio.M_GetValue(oReader(oCab.MEDIO_PAGO)),
                        .icr_datope = dFechaOpe,
                        .icr_total = alvirioGetValue(oReader(oCab.IMPT_TOT)),
                        .icr_accoun = oReader(oCab.CUENTA_PAGO),
                        .icr_eminum = oReader(oCab.NUM_PAGO)
                    }
                    ' The issue date is stored in ifr_facdex on the received-invoice header,
                    ' whereas the issued-invoice loader stores it in ife_facdat.
                    oPago.P_FacturaRecibida = New FacturaRecibidaCab With {
                        .ifr_acy_id = AcyId,
                        .ifr_eminif = oReader(oCab.NIF_FACT_EMI),
                        .ifr_ge1_em = P_GeoCountries.M_GetValue(oReader(oCab.ID_PAIS_EMI)),
                        .ifr_std_em = P_SysTipoDoc.M_GetValue(oReader(oCab.TIPO_DOC_EMI)),
                        .ifr_facdex = dFechaExp,
                        .ifr_eminum = oReader(oCab.NUM_FACT)
                    }
                    With oPago
                        ' Checks the issuer NIF of the received invoice against the same
                        ' 20-character limit used by the other loaders.
                        If .P_FacturaRecibida.ifr_eminif.Length > 20 Then
                            MsgBox("La línea " & .icr_id & " de pago de factura recibida contiene un NIF de una longitud superior a la permitida, No se puede continuar.", MsgBoxStyle.Exclamation)
                            P_HayError = True
                            Exit While
                        End If
                    End With
                    lstPagosRecibidas.Add(oPago)
                End While
            End If

            If oReader IsNot Nothing Then
                oReader.Dispose()
                oReader = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Fills lstOperacionSeguro from a file of insurance operations. Each row holds a declarant
        ''' and a counterpart, a year, an amount and an operation key.
        ''' </summary>
        Private Sub ProcesaFicheroOperacionSeguro(ByVal cFile As String)
            Dim cEncabezado, cContenido As String
            Dim oReader As CsvReader
            Dim oCab As OPSEGUROCAB

            Try
                Dim oStream As New StreamReader(cFile, Encoding.Default)
                cContenido = oStream.ReadToEnd()
                oStream.Close()
                cEncabezado = cContenido
            Catch ex As Exception
                cContenido = String.Empty
                cEncabezado = String.Empty
                P_HayError = True
                NewMessage(ex.Message, EventLogEntryType.Error)
            End Try

            If String.IsNullOrEmpty(cEncabezado) Then
                P_HayError = True
                NewMessage("No se ha detectado el apartado de encabezado.", EventLogEntryType.Error)
            End If

            If Not P_HayError Then
                oCab = New OPSEGUROCAB()
                oReader = GetNewReader(Of OPSEGUROCAB)(cEncabezado, oCab)
            Else
                oCab = Nothing
                oReader = Nothing
            End If

            If Not P_HayError Then
                ' Replaced on each run that gets past the file checks.
                lstOperacionSeguro = New List(Of OpSeguro)
                While oReader.ReadNextRecord()
                    ' The operation key is mapped through P_SysTipoSeg.M_GetValue, while both
                    ' parties' countries and document types use the same lookups as the cash
                    ' loader. REF_FACT becomes ios_eminum.
                    Dim oOperacion As New OpSeguro With {
                        .ios_id = CInt(oReader(oCab.ID_CAB)),
                        .ios_acy_id = AcyId,
                        .ios_ge1_em = P_GeoCountries.M_GetValue(oReader(oCab.ID_PAIS_EMI)),
                        .ios_std_em = P_SysTipoDoc.M_GetValue(oReader(oCab.TIPO_DOC_EMI)),
                        .ios_eminif = oReader(oCab.NIF_EMI),
                        .ios_ge1_re = P_GeoCountries.M_GetValue(oReader(oCab.ID_PAIS_REC)),
                        .ios_std_re = P_SysTipoDoc.M_GetValue(oReader(oCab.TIPO_DOC_REC)),
                        .ios_recnif = oReader(oCab.NIF_REC),
                        .ios_nifrep = oReader(oCab.NIF_REPRES_REC),
                        .ios_recnom = oReader(oCab.NOMBRE_REC),
                        .ios_year = CShort(oReader(oCab.EJERCICIO)),
                        .ios_factot = alvirioGetValue(oReader(oCab.IMPT_TOT)),
                        .ios_stu_id = P_SysTipoSeg.M_GetValue(oReader(oCab.CLAVE_OP)),
                        .ios_eminum = oReader(oCab.REF_FACT)
                    }
                    With oOperacion
                        ' Four limits are tested together: declarant and counterpart NIF up to 20
                        ' characters, representative NIF up to 9, and reference up to 20. Example:
                        ' a 10-character representative NIF makes the AndAlso chain False and its
                        ' negation True, so the row is rejected even if every other length fits.
                        ' An empty reference has length 0 and passes.
                        If Not (.ios_eminif.Length <= 20 AndAlso .ios_nifrep.Length <= 9 AndAlso .ios_recnif.Length <= 20) OrElse .ios_eminum.Length > 20 Then
                            MsgBox("La línea " & .ios_id & " de operación de seguros contiene un NIF (9), o una referencia de operación (20) de una longitud superior a la permitida, No se puede continuar.", MsgBoxStyle.Exclamation)
                            P_HayError = True
                            Exit While
                        End If
                    End With
                    ' Only rows that meet all four length limits are added.
                    lstOperacionSeguro.Add(oOperacion)
                End While
            End If

            If oReader IsNot Nothing Then
                oReader.Dispose()
                oReader = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Turns a CSV text into a Byte, using 0 when no usable number is present. Example: "12"
        ''' gives 12, while "300", "-1" and "abc" give 0, because Byte.TryParse leaves its result at
        ''' 0 on failure and the return value is ignored.
        ''' </summary>
        Private Function CsvGetByte(ByVal cValor As String) As Byte
            Dim nValor As Byte
            ' Null and empty text both give 0 without any parsing.
            If Not String.IsNullOrEmpty(cValor) Then
                Byte.TryParse(cValor, nValor)
            Else
                nValor = 0
            End If
            Return nValor
        End Function

        ''' <summary>
        ''' Turns a CSV text into a Boolean, so a column can hold either digits or the words True
        ''' and False.
        ''' </summary>
        Private Function CsvGetBoolean(ByVal cValor As String) As Boolean
            Dim lValor As Boolean
            If Not String.IsNullOrEmpty(cValor) Then
                ' Numeric text goes through CBool, so any nonzero value is True. Example: "2"
                ' gives True and "0" gives False.
                If IsNumeric(cValor) Then
                    lValor = CBool(cValor)
                Else
                    ' Non-numeric text must be "true" or "false" in any letter case. Anything
                    ' else, such as "si", leaves lValor False because TryParse's result is
                    ' ignored.
                    Boolean.TryParse(cValor, lValor)
                End If
            Else
                lValor = False
            End If
            Return lValor
        End Function

        ''' <summary>
        ''' Checks that every field of oType whose description marks it as required has a matching
        ''' header in oEstruct. The match is by field name, so a CSV header must be spelled exactly
        ''' like the field (for example NIF_FACT_EMI). A missing column raises an exception that
        ''' names it; normal completion returns True.
        ''' </summary>
        Private Function RevisaColumnasObligatorias(ByRef oEstruct As CsvReader, ByVal oType As Type) As Boolean
            Dim lError As Boolean
            ' GetFields returns the public fields, which in the column maps are the index fields.
            ' Their order only decides which missing column is reported first.
            Dim aFields As FieldInfo() = oType.GetFields()
            For Each oField As FieldInfo In aFields
                ' The inherit flag has no effect for fields; the array may be empty, which the
                ' Length test covers.
                Dim aAttrs As Object() = oField.GetCustomAttributes(GetType(DescriptionAttribute), True)
                If aAttrs IsNot Nothing AndAlso aAttrs.Length > 0 Then
                    For Each oAttr As Object In aAttrs
                        ' Only the first DescriptionAttribute is examined; the Exit For after the
                        ' With block leaves the attribute loop once it has been handled.
                        If oAttr.GetType() Is GetType(DescriptionAttribute) Then
                            With CType(oAttr, DescriptionAttribute)
                                ' A field is required when its description contains strObligatorio
                                ' anywhere in the text, not only at the end.
                                If .Description.Contains(strObligatorio) Then
                                    ' GetFieldIndex looks the name up among the parsed headers; -1
                                    ' means no column has that header.
                                    Dim nIndex As Integer = oEstruct.GetFieldIndex(oField.Name)
                                    If nIndex = -1 Then
                                        lError = True
                                        ' The exception carries the field name so that the message
                                        ' identifies the missing column directly. lError is set
                                        ' just before it, so the Exit For checks below are never
                                        ' reached with lError True.
                                        Throw New Exception("No se ha encontrado la columna obligatoria " & oField.Name)
                                    End If
                                    If lError Then
                                        Exit For
                                    End If
                                End If
                            End With
                            Exit For
                        End If
                        If lError Then
                            Exit For
                        End If
                    Next
                End If
                If lError Then
                    Exit For
                End If
            Next
            ' Reached only when no required column was missing, so lError is False and the result
            ' is True.
            Return Not lError
        End Function

        ''' <summary>
        ''' Reads column nField of the current record, or a default when the column was not located
        ''' (index -1). Example: nField = -1 gives "" for text or "0" when lIsNumeric is True, so a
        ''' later numeric conversion sees zero instead of an empty string.
        ''' </summary>
        Private Function CsvGetField(ByRef oEstruct As CsvReader, ByVal nField As Integer, Optional ByVal lIsNumeric As Boolean = False) As String
            If nField > -1 Then
                Return oEstruct(nField)
            Else
                ' Any negative index counts as absent, not only -1.
                If Not lIsNumeric Then
                    Return String.Empty
                Else
                    Return "0"
                End If
            End If
        End Function

#Region "Clases Privadas"

        ''' <summary>
        ''' Column map for issued-invoice headers. Each field holds the index of the CSV column with
        ''' the same name, and -1 means not located. Descriptions containing the required marker
        ''' take part in RevisaColumnasObligatorias.
        ''' </summary>
        Private Class FACTEMITCAB
            <Description("Id de registro cabecera. Obligatorio")>
            Public ID_CAB As Integer = -1
            ''' <summary>
            ''' Typed Integer like every field in these maps because it stores a column position,
            ''' not the NIF itself.
            ''' </summary>
            <Description("Nif del emisor de la factura. Obligatorio")>
            Public NIF_FACT_EMI As Integer = -1
            <Description("Nif del representante del emisor de la factura")>
            Public NIF_REPRE As Integer = -1
            <Description("Número de factura del emisor. Obligatorio")>
            Public NUM_FACT As Integer = -1
            <Description("Fecha de expedición de la factura. Obligatorio")>
            Public FECHA_EXP As Integer = -1
            <Description("Fecha de operación de la factura. Obligatorio")>
            Public FECHA_OPER As Integer = -1
            <Description("Tipo de la factura. Ver tabla AEAT L2_EMI. Obligatorio")>
            Public TIPO_FACT As Integer = -1
            <Description("Clave de operación o trascendencia de la factura. Ver tabla AEAT L3.1. Obligatorio")>
            Public CLAVE1_FACT As Integer = -1
            <Description("Clave de operación o trascendencia de la factura. Ver tabla AEAT L3.1")>
            Public CLAVE2_FACT As Integer = -1
            <Description("Clave de operación o trascendencia de la factura. Ver tabla AEAT L3.1")>
            Public CLAVE3_FACT As Integer = -1
            <Description("Importe total de la factura. Obligatorio")>
            Public IMPT_TOT As Integer = -1
            <Description("Descripción o concepto de la factura. Obligatorio")>
            Public CONCEPT As Integer = -1
            <Description("Factura emitida por terceros.")>
            Public EMIT_TERCERO As Integer = -1
            <Description("Nombre del receptor de la factura.")>
            Public RAZON_RECEPT As Integer = -1
            <Description("Nif del representante legal del receptor de la factura")>
            Public NIF_REP_LEGAL As Integer = -1
            <Description("Nif del receptor de la factura.")>
            Public NIF_RECEP As Integer = -1
            <Description("Código AEAT del país receptor de la factura.")>
            Public ID_PAIS As Integer = -1
            <Description("Tipo de documento del receptor de la factura. Ver tabla AEAT L4.")>
            Public TIPO_DOC As Integer = -1
            <Description("Código AEAT del país emisor de la factura.")>
            Public ID_PAIS_EMI As Integer = -1
            <Description("Tipo de documento del emisor. Ver tabla AEAT L4.")>
            Public TIPO_DOC_EMI As Integer = -1
            ''' <summary>
            ''' Per its description, the breakdown type decides whether OP_TIPO in the VAT rows must
            ''' be filled: 1 leaves it empty and 2 requires it.
            ''' </summary>
            <Description("Tipo de desglose de la factura. (1) Sin direcenciar el desglose, no se deberá completar el campo OP_TIPO, (2) Diferenciado, obligatorio el campo OP_TIPO.")>
            Public TIPO_DESGLO As Integer = -1
            <Description("Número final de factura del emisor (solo F4)")>
            Public NUM_FACT_FIN As Integer = -1
            <Description("Referencia externa).")>
            Public REF_EXTERNA As Integer = -1
            <Description("Identifica facturas completas en las que no es obligatorio identificar al destinatario")>
            Public FACT_SIN_DESTIN As Integer = -1
            <Description("Identifica las facturas simplificadas que identifican al destinatario de acuerdo con los apartados 2 y 3 del artículo 7 del RD 1619/2012")>
            Public FACT_SIMPLIF As Integer = -1
            <Description("Identificar las facturas identificar si la factura ha sido emitida por un tercero de acuerdo a una exigencia normativa (disposición adicional tercera y sexta Reglamento por el que se regulan las obligaciones de facturación o normativa del mercado organizado del gas).")>
            Public FACT_TERCERO_GAS As Integer = -1
            <Description("Identificar las facturas con dificultades para enviarse en plazo por no tener constancia del cambio de condición a GGEE, de la inclusión en REDEME o de un cambio en la competencia inspectora")>
            Public FACT_GGEEREDEME As Integer = -1
            <Description("Empresa sucedida Nif")>
            Public ENTIDAD_SUCES_NIF As Integer = -1
            <Description("Empresa sucedida Nombre")>
            Public ENTIDAD_SUCES_NOMBRE As Integer = -1
            <Description("Ejercicio, en caso de ser distinto al de la fecha de operación. Se deberá indicar también el periodo.")>
            Public EJERCICIO As Integer = -1
            <Description("Periodo, en caso de ser distinto al de la fecha de operación. Se deberá indicar también el ejercicio.")>
            Public PERIODO As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for the VAT breakdown rows of issued invoices. Each row points to its header
        ''' through ID_CAB and has its own ID_IVA.
        ''' </summary>
        Private Class FACTEMITIVA
            <Description("Id de registro cabecera. Obligatorio")>
            Public ID_CAB As Integer = -1
            <Description("Id de registro IVA. Obligatorio")>
            Public ID_IVA As Integer = -1
            <Description("Tipo de operación de desglose por (1)servicios o (2)bienes.")>
            Public OP_TIPO As Integer = -1
            <Description("Indica si es sujeto. Obligatorio")>
            Public SUJETA As Integer = -1
            <Description("Indica el tipo de exencion. (1)Art. 7, 14, otros (2)No TAI.")>
            Public NO_SUJ As Integer = -1
            <Description("Indica si es exenta.")>
            Public EXENTA As Integer = -1
            <Description("Indica el tipo de sujeta (ver tabla AEAT L7) o no sujeta (ver tabla AEAT L9), según proceda.")>
            Public TIPO_SUJ As Integer = -1
            ''' <summary>
            ''' The description lists the rates 0, 4, 10 and 21; nothing in this map enforces that
            ''' list.
            ''' </summary>
            <Description("Indica el tipo de IVA (0, 4, 10 o 21). Obligatorio")>
            Public TIPO_IVA As Integer = -1
            <Description("Base imponible. Obligatorio")>
            Public BASE_IMPO As Integer = -1
            <Description("Cuota. Obligatorio")>
            Public CUOTA As Integer = -1
            <Description("Indica el tipo de IVA de recargo de equivalencia (0.5, 1.4, 5.2 o 0.75).")>
            Public RECAR_EQUIV As Integer = -1
            <Description("Cuota de recargo de equivalencia.")>
            Public CUOTA_REC_EQUI As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for rectification amounts of issued invoices. No description here carries the
        ''' required marker, so RevisaColumnasObligatorias demands none of these columns.
        ''' </summary>
        Private Class FACTEMITREC
            <Description("Id de registro cabecera")>
            Public ID_CAB As Integer = -1
            <Description("Id de registro rectificativa")>
            Public ID_RECT As Integer = -1
            <Description("Tipo de la factura rectificativa. Ver tabla AEAT L5")>
            Public TIPO_RECT As Integer = -1
            <Description("Base rectificada")>
            Public BASE_RECT As Integer = -1
            <Description("Cuota rectificada")>
            Public CUOTA_RECT As Integer = -1
            <Description("Cuota de recargo de equivalencia.")>
            Public CUOTA_REC_EQUI As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for the numbers and dates of invoices that an issued invoice rectifies. Field
        ''' order differs from the received-invoice version, which does not matter to the name-based
        ''' column check.
        ''' </summary>
        Private Class FACTEMITRECNUM
            <Description("Id de registro rectificativa")>
            Public ID_RECTNUM As Integer = -1
            <Description("Id de registro cabecera")>
            Public ID_CAB As Integer = -1
            <Description("Número de factura rectificada")>
            Public ID_FACT_RECT As Integer = -1
            <Description("Fecha de la factura rectificada")>
            Public FECHA_FACT_RECT As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for property rows of issued invoices, each with a situation key and a
        ''' cadastral reference, linked through ID_CAB.
        ''' </summary>
        Private Class FACTEMITINM
            <Description("Id de registro inmuebles")>
            Public ID_INMUEBL As Integer = -1
            <Description("Id de registro cabecera")>
            Public ID_CAB As Integer = -1
            <Description("Clave de la situación del inmueble. Ver tabla AEAT L6")>
            Public SIT_INM As Integer = -1
            <Description("Referencia catastral del inmueble")>
            Public REF_CATAS As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for simplified invoices or tickets grouped under one issued-invoice header,
        ''' each given by number and date.
        ''' </summary>
        Private Class FACTEMITAGR
            <Description("Id de registro factura ticket o simplificada")>
            Public ID_AGR As Integer = -1
            <Description("Id de registro cabecera")>
            Public ID_CAB As Integer = -1
            <Description("Número de la factura simplificada o ticket")>
            Public FAC_NUM As Integer = -1
            <Description("Fecha de la factura simplificada o ticket")>
            Public FAC_DAT As Integer = -1
        End Class

        Partial Private Class FACTRECICAB
            ''' <summary>
            ''' First field of the column map for received-invoice headers. Like the others, every
            ''' field starts at -1 until a column index is known.
            ''' </summary>
            <Description("Id de registro cabecera. Obligatorio")>
            Public ID_CAB As Integer = -1
            <Description("Nif emisor de la factura. Obligatorio")>
            Public NIF_FACT_EMI As Integer = -1
            <Description("Nif representante del emisor de la factura.Obligatorio")>
            Public NIF_REPRE_EMI As Integer = -1
            <Description("Nombre o razón social del emisor de la factura. Obligatorio")>
            Public RAZON_EMI As Integer = -1
            <Description("Código AEAT del país emisor de la factura. Obligatorio")>
            Public ID_PAIS_EMI As Integer = -1
            <Description("Tipo de documento del receptor de la factura. Ver tabla AEAT L4. Obligatorio")>
            Public TIPO_DOC_EMI As Integer = -1
            <Description("Número de factura del emisor. Obligatorio")>
            Public NUM_FACT As Integer = -1
            <Description("Fecha de operación de la factura. Obligatorio")>
            Public FECHA_OPER As Integer = -1
            <Description("Fecha de expedición de la factura. Obligatorio")>
            Public FECHA_EXP As Integer = -1
            ''' <summary>
            ''' FECHA_CONT has the same description text as FECHA_OPER; both are separate columns,
            ''' and both are required.
            ''' </summary>
            <Description("Fecha de operación de la factura. Obligatorio")>
            Public FECHA_CONT As Integer = -1
            <Description("Tipo de la factura. Ver tabla AEAT L2_RECI. Obligatorio")>
            Public TIPO_FACT As Integer = -1
            <Description("Tipo de la factura. Ver tabla AEAT L3.2. Obligatorio")>
            Public CLAVE1_FACT As Integer = -1
            <Description("Tipo de la factura. Ver tabla AEAT L3.2")>
            Public CLAVE2_FACT As Integer = -1
            <Description("Tipo de la factura. Ver tabla AEAT L3.2")>
            Public CLAVE3_FACT As Integer = -1
            <Description("Importe total de la factura. Obligatorio")>
            Public IMPT_TOT As Integer = -1
            <Description("Importe total de la cuota deducible de la factura. Obligatorio")>
            Public CUOTA_DEDUC As Integer = -1
            <Description("Descripción o concepto de la factura. Obligatorio")>
            Public CONCEPT As Integer = -1
            <Description("Nif del representante del emisor de la factura.")>
            Public NIF_RECEP_REPR As Integer = -1
            <Description("Nif del receptor de la factura.")>
            Public NIF_RECEP As Integer = -1
            <Description("Código AEAT del país receptor de la factura.")>
            Public ID_PAIS_RECEP As Integer = -1
            <Description("Tipo de documento del receptor de la factura. Ver tabla AEAT L4.")>
            Public TIPO_DOC_RECEP As Integer = -1
            <Description("Número fin de factura del emisor. (solo F4)")>
            Public NUM_FACT_FIN As Integer = -1
            <Description("Periodo de la factura")>
            Public PERIODO As Integer = -1
            <Description("Ejercicio de la factura")>
            Public EJERCICIO As Integer = -1
            <Description("Referencia externa).")>
            Public REF_EXTERNA As Integer = -1
            <Description("Identifica las facturas simplificadas que identifican al destinatario de acuerdo con los apartados 2 y 3 del artículo 7 del RD 1619/2012")>
            Public FACT_SIMPLIF As Integer = -1
            <Description("Identificar las facturas con dificultades para enviarse en plazo por no tener constancia del cambio de condición a GGEE, de la inclusión en REDEME o de un cambio en la competencia inspectora")>
            Public FACT_GGEEREDEME As Integer = -1
            <Description("Empresa sucedida Nif")>
            Public ENTIDAD_SUCES_NIF As Integer = -1
            <Description("Empresa sucedida Nombre")>
            Public ENTIDAD_SUCES_NOMBRE As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for the VAT rows of received invoices, linked to their header through ID_CAB.
        ''' </summary>
        Private Class FACTRECIIVA
            ''' <summary>
            ''' Required, like ID_IVA, so a VAT file without the header link fails the column check.
            ''' </summary>
            <Description("Id de registro cabecera. Obligatorio")>
            Public ID_CAB As Integer = -1
            <Description("Id de registro IVA. Obligatorio")>
            Public ID_IVA As Integer = -1
            <Description("Indica si es inversión del sujeto pasivo.")>
            Public INV_SUJ As Integer = -1
            <Description("Indica el tipo de IVA (0, 4, 10 o 21). Obligatorio")>
            Public TIPO_IVA As Integer = -1
            <Description("Base imponible. Obligatorio")>
            Public BASE_IMPO As Integer = -1
            <Description("Cuota. Obligatorio")>
            Public CUOTA As Integer = -1
            <Description("Indica el tipo de IVA de recargo de equivalencia (0.5, 1.4, 5.2 o 0.75).")>
            Public RECAR_EQUIV As Integer = -1
            <Description("Cuota de recargo de equivalencia.")>
            Public CUOTA_REC_EQUI As Integer = -1
            <Description("Porcentaje de compensación del régimen especial de agricultura, ganadería y pesca.")>
            Public IVA_REAGYP As Integer = -1
            <Description("Importe de compensación del régimen especial de agricultura, ganadería y pesca.")>
            Public IMP_REAGYP As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for the customs declaration (DUA) of a received invoice.
        ''' </summary>
        Private Class FACTRECIDUA
            ''' <summary>
            ''' None of the DUA columns is marked required, so an empty or partial DUA layout passes
            ''' RevisaColumnasObligatorias.
            ''' </summary>
            <Description("Id de registro cabecera")>
            Public ID_CAB As Integer = -1
            <Description("Id de registro DUA")>
            Public ID_DUA As Integer = -1
            <Description("Número del DUA")>
            Public NUM_DUA As Integer = -1
            <Description("Fecha del DUA")>
            Public FECH_DUA As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for rectification data of received invoices.
        ''' </summary>
        Private Class FACTRECIREC
            ''' <summary>
            ''' As in the issued-invoice version, no rectification column is marked required.
            ''' </summary>
            <Description("Id de registro cabecera")>
            Public ID_CAB As Integer = -1
            <Description("Id de registro rectificativa")>
            Public ID_RECT As Integer = -1
            <Description("Tipo de la factura rectificativa. Ver tabla AEAT L5")>
            Public TIPO_RECT As Integer = -1
            <Description("Base rectificada")>
            Public BASE_RECT As Integer = -1
            <Description("Cuota rectificada")>
            Public CUOTA_RECT As Integer = -1
            <Description("Cuota de recargo de equivalencia.")>
            Public CUOTA_REC_EQUI As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for the numbers and dates of the invoices a received invoice rectifies.
        ''' </summary>
        Private Class FACTRECIRECNUM
            ''' <summary>
            ''' Same fields as FACTEMITRECNUM, with ID_CAB listed first; lookup is by name, so the
            ''' order has no effect.
            ''' </summary>
            <Description("Id de registro cabecera")>
            Public ID_CAB As Integer = -1
            <Description("Id de registro rectificativa")>
            Public ID_RECTNUM As Integer = -1
            <Description("Número de factura rectificada")>
            Public ID_FACT_RECT As Integer = -1
            <Description("Fecha de la factura rectificada")>
            Public FECHA_FACT_RECT As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for cash collections, one row per customer and year.
        ''' </summary>
        Private Class COBROMETALICOCAB
            ''' <summary>
            ''' Read with CInt by the cash-collection loader, so its text must be a whole number.
            ''' </summary>
            <Description("Id de registro. Obligatorio")>
            Public ID_CAB As Integer = -1
            ''' <summary>
            ''' Read into icm_eminif and limited to 20 characters by the loader.
            ''' </summary>
            <Description("Nif del declarante. Obligatorio")>
            Public NIF_FACT_EMI As Integer = -1
            <Description("Nif del representante del declarante")>
            Public NIF_REPRE As Integer = -1
            <Description("Código AEAT del país del declarante.")>
            Public ID_PAIS_EMI As Integer = -1
            <Description("Tipo de documento del declarante. Ver tabla AEAT L4.")>
            Public TIPO_DOC_EMI As Integer = -1
            ''' <summary>
            ''' Converted with CShort, so the year text must fit a 16-bit integer.
            ''' </summary>
            <Description("Ejercicio. Obligatorio")>
            Public EJERCICIO As Integer = -1
            <Description("Importe total cobrado en metálico. Obligatorio")>
            Public IMPT_TOT As Integer = -1
            <Description("Nombre o razón social del cliente. Obligatorio")>
            Public RAZON_RECEPT As Integer = -1
            <Description("Nif del cliente. Obligatorio")>
            Public NIF_RECEP As Integer = -1
            <Description("Código AEAT del país del cliente.")>
            Public ID_PAIS As Integer = -1
            <Description("Tipo de documento del cliente. Ver tabla AEAT L4.")>
            Public TIPO_DOC As Integer = -1
            <Description("Número o referencia del cobro")>
            Public NUM_COBRO As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for collections of issued invoices; the invoice is named by issuer, number and date.
        ''' </summary>
        Private Class COBROEMITCAB
            ''' <summary>
            ''' Converted with CInt by the loader and also quoted in its error messages to identify
            ''' the failing row.
            ''' </summary>
            <Description("Id de registro. Obligatorio")>
            Public ID_CAB As Integer = -1
            <Description("Nif del emisor de la factura. Obligatorio")>
            Public NIF_FACT_EMI As Integer = -1
            <Description("Código AEAT del país emisor de la factura.")>
            Public ID_PAIS_EMI As Integer = -1
            <Description("Tipo de documento del emisor. Ver tabla AEAT L4.")>
            Public TIPO_DOC_EMI As Integer = -1
            <Description("Número de factura del emisor. Obligatorio")>
            Public NUM_FACT As Integer = -1
            ''' <summary>
            ''' Must match strDateFormat exactly; a mismatch stops the issued-invoice collection
            ''' loader.
            ''' </summary>
            <Description("Fecha de expedición de la factura. Obligatorio")>
            Public FECHA_EXP As Integer = -1
            ''' <summary>
            ''' Parsed without its result being checked, so a bad value becomes the default
            ''' DateTime.
            ''' </summary>
            <Description("Fecha del cobro. Obligatorio")>
            Public FECHA_OPER As Integer = -1
            <Description("Importe cobrado. Obligatorio")>
            Public IMPT_TOT As Integer = -1
            <Description("Medio de cobro. Ver tabla AEAT L11. Obligatorio")>
            Public MEDIO_COBRO As Integer = -1
            <Description("Cuenta bancaria o medio de cobro utilizado")>
            Public CUENTA_COBRO As Integer = -1
            <Description("Número o referencia del cobro")>
            Public NUM_COBRO As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for payments of received invoices; the invoice is named by issuer, number and date.
        ''' </summary>
        Private Class PAGORECICAB
            ''' <summary>
            ''' Quoted in the invalid-date message and converted with CInt into icr_id.
            ''' </summary>
            <Description("Id de registro. Obligatorio")>
            Public ID_CAB As Integer = -1
            <Description("Nif del emisor de la factura. Obligatorio")>
            Public NIF_FACT_EMI As Integer = -1
            <Description("Código AEAT del país emisor de la factura.")>
            Public ID_PAIS_EMI As Integer = -1
            <Description("Tipo de documento del emisor. Ver tabla AEAT L4.")>
            Public TIPO_DOC_EMI As Integer = -1
            <Description("Número de factura del emisor. Obligatorio")>
            Public NUM_FACT As Integer = -1
            ''' <summary>
            ''' Parsed into dFechaExp; a mismatch stops the payment loader and logs this row's
            ''' ID_CAB.
            ''' </summary>
            <Description("Fecha de expedición de la factura. Obligatorio")>
            Public FECHA_EXP As Integer = -1
            <Description("Fecha del pago. Obligatorio")>
            Public FECHA_OPER As Integer = -1
            <Description("Importe pagado. Obligatorio")>
            Public IMPT_TOT As Integer = -1
            <Description("Medio de pago. Ver tabla AEAT L11. Obligatorio")>
            Public MEDIO_PAGO As Integer = -1
            <Description("Cuenta bancaria o medio de pago utilizado")>
            Public CUENTA_PAGO As Integer = -1
            <Description("Número o referencia del pago")>
            Public NUM_PAGO As Integer = -1
        End Class

        ''' <summary>
        ''' Column map for insurance operations, one row per counterpart, year and operation key.
        ''' </summary>
        Private Class OPSEGUROCAB
            ''' <summary>
            ''' Converted with CInt into ios_id and shown in the length-check message.
            ''' </summary>
            <Description("Id de registro. Obligatorio")>
            Public ID_CAB As Integer = -1
            <Description("Nif del declarante. Obligatorio")>
            Public NIF_EMI As Integer = -1
            <Description("Código AEAT del país del declarante.")>
            Public ID_PAIS_EMI As Integer = -1
            <Description("Tipo de documento del declarante. Ver tabla AEAT L4.")>
            Public TIPO_DOC_EMI As Integer = -1
            <Description("Nif de la contraparte. Obligatorio")>
            Public NIF_REC As Integer = -1
            ''' <summary>
            ''' Limited by the insurance loader to 9 characters, stricter than the 20 allowed for
            ''' the two parties' NIFs.
            ''' </summary>
            <Description("Nif del representante de la contraparte")>
            Public NIF_REPRES_REC As Integer = -1
            <Description("Nombre o razón social de la contraparte. Obligatorio")>
            Public NOMBRE_REC As Integer = -1
            <Description("Código AEAT del país de la contraparte.")>
            Public ID_PAIS_REC As Integer = -1
            <Description("Tipo de documento de la contraparte. Ver tabla AEAT L4.")>
            Public TIPO_DOC_REC As Integer = -1
            <Description("Clave de la operación de seguros. Obligatorio")>
            Public CLAVE_OP As Integer = -1
            <Description("Importe total de la operación. Obligatorio")>
            Public IMPT_TOT As Integer = -1
            <Description("Ejercicio. Obligatorio")>
            Public EJERCICIO As Integer = -1
            ''' <summary>
            ''' Read into ios_eminum and limited to 20 characters; an empty reference passes.
            ''' </summary>
            <Description("Referencia de la operación")>
            Public REF_FACT As Integer = -1
        End Class

#End Region
    End Class
End Module
