' Loads payments on received invoices from an ODBC database and turns an XML file into invoice
' objects, filling lists inherited from InxFacturas. In Velvovex, GetPagosRecibidasCab runs one
' parameterised query on an open connection supplied by the caller and maps columns by name. Each
' row becomes a PagoRecibida with an attached FacturaRecibidaCab, and the distinct eds_id values
' are collected alongside. BrisaNexOdbc opens a fresh connection for each call from a DSN plus
' optional credentials read from config.sql. In AeatFile, M_Start sets up the connection, loads
' company data, loads master data, processes the XML and calls RevisaProceso, in that order; every
' step after the first is skipped once P_HayError is set. ProcesaXmlAeat reads the file, strips
' the tag prefixes and calls a processor for each root element name found in the text.
#Region "Imports"

Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml.Serialization
Imports System.Text
Imports System.Data.Odbc
Imports CyriNexClass.Facturas.Emitida
Imports CyriNexClass.SysTipos
Imports CyriNexClass.SysTipos.GeoCountry


#End Region


Partial Public Module Interfaces
#Region "Interfaces"


#Region "Velvovex"
    Partial Public Class Velvovex
        Inherits InxFacturas
#Region "Facturas Recibidas"

        ''' <summary>
        ''' One row per link between a payment line and a received invoice. Inner joins drop
        ''' invoices that have no payment, supplier, country or matching envío line. Rows are kept
        ''' only when f2f_ccaja = 1, ds2_tipo = 4, eds_siipen = 1 and eds_tipo = 0. Only the bank
        ''' account uses a left outer join, so payments without an account still come back with a
        ''' NULL cba_iban. pgf_id must stay the first selected column, because the reader takes it
        ''' by ordinal 0.
        ''' </summary>
        Private Const sqlPagosRecibidas As String = _
            "SELECT " & _
                "dbo.Pagfac.pgf_id, " & _
                "dbo.fact2.f2f_id, " & _
                "dbo.fact2.f2f_numero, " & _
                "dbo.fact2.f2f_fcfact, " & _
                "dbo.fact2.f2f_total, " & _
                "dbo.Proveed.pvd_nombre, " & _
                "dbo.Proveed.pvd_nif, " & _
                "dbo.Pais.pai_ccod, " & _
                "dbo.Pagfac.pgf_imp, " & _
                "dbo.Paglin.pg2_numero, " & _
                "dbo.Paglin.pg2_fecha, " & _
                "dbo.Paglin.pg2_q_fpag, " & _
                "dbo.Cuenban.cba_iban, " & _
                "EDI_ENVI_ALVIRIO.eds_id " & _
            "FROM dbo.Fact2 " & _
            "Inner Join dbo.Cia ON dbo.fact2.f2f_cia_id = dbo.Cia.cia_id and dbo.fact2.f2f_ccaja = 1 " & _
            "Inner join dbo.Pagfac on dbo.Pagfac.pgf_x_id = dbo.fact2.f2f_id " & _
            "Inner join dbo.Paglin on dbo.Paglin.pg2_id = dbo.Pagfac.pgf_pg2_id " & _
            "INNER JOIN dbo.Proveed ON dbo.fact2.f2f_pvd_id = dbo.Proveed.pvd_id " & _
            "INNER JOIN dbo.Pais ON dbo.Proveed.pvd_pai_id = dbo.Pais.pai_id " & _
            "Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.Pagfac.pgf_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo = 4 " & _
            "Inner join EDI_ENVI_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_eds_id = EDI_ENVI_ALVIRIO.eds_id and EDI_ENVI_ALVIRIO.eds_siipen = 1 " & _
            "left outer join dbo.Cuenban on dbo.Paglin.pg2_cba_id = dbo.Cuenban.cba_id " & _
            "WHERE dbo.cia.cia_nif = @locianif and EDI_ENVI_ALVIRIO.eds_tipo = 0"

        ''' <summary>
        ''' Needs oConn already open and oDatosEmpresa loaded, since acy_code is bound as the
        ''' company NIF filter. It appends to lstPagosRecibidas and lstEdiEenviAlvirio and never
        ''' clears them, so calling it twice adds the rows twice. A query failure sets P_HayError,
        ''' logs the exception and returns without rows.
        ''' </summary>
        Private Sub GetPagosRecibidasCab(ByRef oConn As OdbcConnection)

            Dim iIcr_dateId As Integer
            Dim iIcr_enumId As Integer
            Dim iIcr_totdId As Integer
            Dim iIft_dateId As Integer
            Dim iId As Integer
            Dim iIft_nifId As Integer
            Dim iIfe_nomeId As Integer
            Dim iIfe_emintId As Integer
            Dim iTot_factId As Integer
            Dim iIft_numId As Integer
            Dim iMedioPago As Integer
            Dim iCuenta As Integer
            Dim iEdiEnviAlvirio As Integer
            ' ODBC binds parameters by position with "?" markers rather than by name, so the named
            ' placeholder in the shared SQL text is swapped out before the command is built.
            Dim oCmdPagosRecibidas As New OdbcCommand(sqlPagosRecibidas.Replace("@locianif", "?"), oConn)


            oCmdPagosRecibidas.Parameters.Clear()
            ' The parameter name is left empty because only its position matters to ODBC.
            oCmdPagosRecibidas.Parameters.AddRange(New OdbcParameter() {New OdbcParameter("", OdbcType.Char)})
            oCmdPagosRecibidas.Parameters(0).Value = oDatosEmpresa.acy_code

            Dim dr As OdbcDataReader
            Try
                dr = oCmdPagosRecibidas.ExecuteReader()
            Catch ex As Exception
                P_HayError = True
                ' A null reader makes the whole reading block below skip, so a failed query yields
                ' an empty result and no exception.
                dr = Nothing
                NewMessage(ex.ToString(), EventLogEntryType.Error)
            End Try

            Dim oPago As Facturas.PagoRecibida
            Dim oFactura As Facturas.FacturaRecibidaCab


            Try
            If dr IsNot Nothing Then
                If dr.HasRows Then
                    ' Ordinals are looked up by column name, so reordering the SELECT list does
                    ' not break the reads below, except for ordinal 0. Any column missing from the
                    ' result leaves its index at 0 and reads pgf_id instead.
                    For i As Integer = 0 To dr.FieldCount - 1
                        Select Case dr.GetName(i).ToLower
                            Case "pg2_fecha" : iIcr_dateId = i
                            Case "pg2_numero" : iIcr_enumId = i
                            Case "pgf_imp" : iIcr_totdId = i
                            Case "f2f_fcfact" : iIft_dateId = i
                            Case "f2f_id" : iId = i
                            Case "pvd_nif" : iIft_nifId = i
                            Case "pvd_nombre" : iIfe_nomeId = i
                            Case "pai_ccod" : iIfe_emintId = i
                            Case "f2f_total" : iTot_factId = i
                            Case "f2f_numero" : iIft_numId = i
                            Case "pg2_q_fpag" : iMedioPago = i
                            Case "cba_iban" : iCuenta = i
                            Case "eds_id" : iEdiEnviAlvirio = i

                        End Select
                    Next

                    While dr.Read()
                        ' Cancelling stops reading between rows. Payments already added stay in
                        ' the list.
                        If P_Cancel Then Exit While
                        oPago = New Facturas.PagoRecibida()


                        ' P_ClaveImp holds the payment-invoice link id and P_ClaveImpPadre holds
                        ' the invoice id, tying each imported payment back to its source rows.
                        oPago.P_ClaveImp = dr.GetInt32(0)
                        oPago.P_ClaveImpPadre = dr.GetInt32(iId)
                        ' Numbers payments from 1 in order of arrival, counting entries already in
                        ' the list. For example, with 3 payments already present the next one gets
                        ' icr_id 4.
                        oPago.icr_id = lstPagosRecibidas.Count + 1
                        oPago.icr_datope = dr.GetDateTime(iIcr_dateId)
                        ' TrimEnd removes trailing blanks that fixed-width character columns pad
                        ' onto the values; the other string fields below are trimmed for the same
                        ' reason.
                        oPago.icr_eminum = dr.GetString(iIcr_enumId).TrimEnd
                        oPago.icr_total = dr.GetDecimal(iIcr_totdId)
                        ' GetInt16 requires pg2_q_fpag to come back as a 16-bit integer; any other
                        ' type throws here, the exception leaves the loop, and the Finally block
                        ' still closes the reader.
                        oPago.icr_stm_id = GetMedioCobroPago(dr.GetInt16(iMedioPago))

                        ' cba_iban comes from the left outer join, so it is NULL for payments
                        ' without a bank account; an empty string is stored instead, so icr_accoun
                        ' is never Nothing.
                        If Not IsDBNull(dr.Item(iCuenta)) Then
                            oPago.icr_accoun = dr.GetString(iCuenta).TrimEnd
                        Else
                            oPago.icr_accoun = String.Empty
                        End If

                        oFactura = New Facturas.FacturaRecibidaCab()

                        oFactura.ifr_acy_id = Me.AcyId
                        oFactura.ifr_facdex = dr.GetDateTime(iIft_dateId)
                        oFactura.ifr_eminum = dr.GetString(iIft_numId).TrimEnd
                        oFactura.ifr_eminif = dr.GetString(iIft_nifId).TrimEnd
                        oFactura.ifr_eminom = dr.GetString(iIfe_nomeId).TrimEnd
                        ' GetPais converts the supplier's country code into the country value that
                        ' is compared with valEspana below.
                        oFactura.ifr_ge1_em = GetPais(dr.GetString(iIfe_emintId))
                        oFactura.ifr_std_em = 1
                        oFactura.ifr_factot = dr.GetDecimal(iTot_factId)

                        oPago.P_FacturaRecibida = oFactura

                        ' Suppliers from Spain keep ifr_std_em 1 and every other country gets 5.
                        ' The value depends only on the country returned by GetPais.
                        If oPago.P_FacturaRecibida.ifr_ge1_em <> SysTipos.GeoCountry.valEspana Then
                            oPago.P_FacturaRecibida.ifr_std_em = 5
                        End If

                        lstPagosRecibidas.Add(oPago)

                        ' Several payments can belong to the same envío, so each eds_id is kept
                        ' once. lstEdiEenviAlvirio must already be created before this runs.
                        If Not lstEdiEenviAlvirio.Contains(dr.GetInt32(iEdiEnviAlvirio)) Then lstEdiEenviAlvirio.Add(dr.GetInt32(iEdiEnviAlvirio))
                    End While
                End If

                ' Setting dr to Nothing after closing it keeps the Finally block from closing it a
                ' second time. If an exception escapes the loop, dr is still set and Finally
                ' closes it.
                dr.Close()
                dr = Nothing
            End If

            Finally
            If dr IsNot Nothing Then dr.Close()
            ' The command is disposed on every path, but the connection is not closed, because the
            ' caller owns it.
            oCmdPagosRecibidas.Dispose()
            oCmdPagosRecibidas = Nothing
            End Try

        End Sub

#End Region

        ''' <summary>
        ''' Rows of a VAT rate table: the id, the rate in tipo and the igic flag.
        ''' </summary>
        Private Class TiposIvaVelvovex

            Public Property id As Integer
            Public Property tipo As Single
            Public Property igic As Boolean



        End Class
        ''' <summary>
        ''' Rates are written as fractions, so 0.21D means 21 percent and 0.075D means 7.5 percent.
        ''' </summary>
        Private Const valIvaDos As Decimal = 0.02D
        Private Const valIvaCuatro As Decimal = 0.04D
        Private Const valIvaDiez As Decimal = 0.1D
        Private Const valIvaVentiuno As Decimal = 0.21D
        Private Const valIvaSieteConCinco As Decimal = 0.075D

        ''' <summary>
        ''' Pairs an ife_id with an f1f_f1f_rc value.
        ''' </summary>
        Private Structure FacturaRect
            Public Property ife_id As Integer
            Public Property f1f_f1f_rc As Integer
        End Structure

        ''' <summary>
        ''' Small ODBC helper. Every query or write opens its own connection and closes it again, so
        ''' no connection is shared between calls, and the last error text is kept in
        ''' P_ErrorDescription.
        ''' </summary>
        Public Class BrisaNexOdbc

            Public Property P_SilentMode As Boolean
            Public Property P_ErrorDescription As String
            Public Property P_DSN As String

            ''' <summary>
            ''' P_DSN starts as a fixed default DSN and is replaced only when a non-empty name is
            ''' passed. For example, New BrisaNexOdbc("Ventas") gives "DSN=Ventas".
            ''' </summary>
            Public Sub New(ByVal DSN As String)
                P_SilentMode = True
                P_DSN = "DSN=Talvetro"

                If Not String.IsNullOrEmpty(DSN) Then
                    P_DSN = "DSN=" & DSN

                End If

            End Sub

            ''' <summary>
            ''' Returns an open connection, or Nothing when opening fails, with the exception text
            ''' placed in P_ErrorDescription. Callers must check for Nothing.
            ''' </summary>
            Public Function M_DBConnect(Optional ByVal LecturasSucias As Boolean = True) As OdbcConnection

                Dim oCnx As OdbcConnection
                Dim oCnxDescrptr As String = P_DSN

                ' config.sql is a relative path, so it is looked up in the process's current
                ' directory. The first line is used as the user id and the second as the password.
                If System.IO.File.Exists("config.sql") Then
                    Dim aConfig As String() = Nothing

                    ' A file that cannot be read is ignored, and the connection is attempted with
                    ' the DSN alone.
                    Try
                        aConfig = System.IO.File.ReadAllLines("config.sql")
                    Catch ex As Exception
                    End Try

                    ' Credentials are appended only when the file has at least two lines. With one
                    ' line, only the DSN is used. For example, lines "sa" and "x" give
                    ' "DSN=Name;uid=sa;pwd=x;".
                    If aConfig IsNot Nothing AndAlso aConfig.Length > 1 Then
                        oCnxDescrptr &= ";uid=" & aConfig(0).Trim & ";pwd=" & aConfig(1).Trim & ";"
                    End If

                End If

                oCnx = New OdbcConnection(oCnxDescrptr)

                Try

                    oCnx.Open()
                    P_ErrorDescription = String.Empty

                Catch ex As Exception
                    oCnx = Nothing
                    P_ErrorDescription = ex.ToString
                End Try

                Return oCnx

            End Function

            ''' <summary>
            ''' Runs a SELECT on a new connection and returns the table named cCursor. If Fill
            ''' fails, the error is stored in P_ErrorDescription and the returned table is Nothing,
            ''' because DataSet.Tables returns Nothing for a missing name. aParams adds at most one
            ''' positional parameter.
            ''' </summary>
            Public Function M_DBSQLExec(ByVal cSql As String, ByVal cCursor As String, Optional ByVal lAddToDataSet As Boolean = True, Optional ByVal lAddFields As Boolean = False, Optional ByVal aParams As OdbcParameter = Nothing) As DataTable


                Dim oCnx As OdbcConnection = M_DBConnect()
                Dim _da As New OdbcDataAdapter(cSql, oCnx)
                If aParams IsNot Nothing Then _da.SelectCommand.Parameters.Add(aParams)
                Dim oDataSet As New DataSet

                Try
                    Try
                        ' When M_DBConnect returned Nothing, the adapter has no connection, Fill
                        ' throws, and that error lands in P_ErrorDescription.
                        _da.Fill(oDataSet, cCursor)
                    Catch ex As Exception
                        P_ErrorDescription = ex.ToString
                    End Try
                Finally
                    If oCnx IsNot Nothing Then
                        oCnx.Close()
                        oCnx.Dispose()
                    End If
                    _da = Nothing
                End Try


                Return oDataSet.Tables(cCursor)

            End Function

            ''' <summary>
            ''' Runs a non-query statement on a new connection. It returns True only when
            ''' ExecuteNonQuery succeeds; a failed connect makes ExecuteNonQuery throw, which also
            ''' yields False.
            ''' </summary>
            Public Function M_DBSQLWrite(ByVal cSql As String) As Boolean


                Dim bResult As Boolean
                Dim oCnx As OdbcConnection = M_DBConnect()
                Dim _Cmd As New OdbcCommand(cSql, oCnx)

                Try
                    Try
                        _Cmd.ExecuteNonQuery()
                        bResult = True
                        P_ErrorDescription = String.Empty
                    Catch ex As Exception
                        P_ErrorDescription = ex.ToString
                        bResult = False
                    End Try
                Finally
                    If oCnx IsNot Nothing Then
                        oCnx.Close()
                        oCnx.Dispose()
                    End If
                End Try

                Return bResult

            End Function


        End Class

    End Class
#End Region

#Region "AeatFile"
        Partial Public Class AeatFile
            Inherits InxFacturas

#Region "Declaraciones"

            ' Matriz de opciones namespaces de FacturasEmitidas
            ' 1: Nivel <SuministroLRFacturasEmitidas>
            '        que se va a tratar
            ' 2: Nivel <Cabecera>
            '
            ' 3: Nivel <RegistroLRFacturasEmitidas> 

            Public Property P_File As String

            ''' <summary>
            ''' Tag lists for invoices: level 1 roots, level 2 header and body elements, level 3
            ''' record elements, filled in the constructor. Each entry is a complete opening tag
            ''' including its angle brackets.
            ''' </summary>
            Dim aNameSpace1 As String()
            Dim aNameSpace2 As String()
            Dim aNameSpace3 As String()

            ''' <summary>
            ''' The character that closes a tag.
            ''' </summary>
            Const TagEndChartag As Char = ">"c

            ' Matriz de opciones namespaces de Operaciones Intracomunitarias
            ' 1: Nivel <SuministroLRDetOperacionIntracomunitaria>
            '        que se va a tratar
            ' 2: Nivel <Cabecera>
            '
            ' 3: Nivel <RegistroLRDetOperacionIntracomunitaria> 

            Dim aNameSpaceOpIntracom1 As String()
            ''' <summary>
            ''' Level 2 and 3 tag lists for intra-community operations, filled in the constructor.
            ''' </summary>
            Dim aNameSpaceOpIntracom2 As String()
            Dim aNameSpaceOpIntracom3 As String()

            ' Matriz de opciones namespaces de Operaciones Tributarias
            ' 1: Nivel <SuministroLRCobrosMetalico>
            '        que se va a tratar
            ' 2: Nivel <Cabecera>
            '
            ' 3: Nivel <RegistroLRCobrosMetalico> 

            Dim aNameSpaceOpTributarias1 As String()
            ''' <summary>
            ''' Level 2 and 3 tag lists for the CobrosMetalico supply, filled in the constructor.
            ''' </summary>
            Dim aNameSpaceOpTributarias2 As String()
            Dim aNameSpaceOpTributarias3 As String()

#End Region

            ''' <summary>
            ''' Steps run in a fixed order, each needing the one before it. Every step after
            ''' PreparaConexionCyriNex runs only while P_HayError is False, and a failed connection
            ''' leaves oDatosEmpresa as Nothing. Master data is loaded only when P_SysTipoIva is
            ''' still Nothing, so it loads once per instance. P_File must be set before calling.
            ''' </summary>
            Public Overrides Sub M_Start(ByVal acy_id As Integer)

                P_Cancel = False
                Me.AcyId = acy_id
                Me.TipoProceso = 2

                PreparaConexionCyriNex()


                If P_HayError = False Then
                    oDatosEmpresa = GetDatosEmpresa(acy_id)
                Else
                    oDatosEmpresa = Nothing

                End If

                If P_HayError = False AndAlso P_SysTipoIva Is Nothing Then
                    CargaDatosMaestros()

                End If

                If P_HayError = False Then
                    ProcesaXmlAeat()
                End If

                If P_HayError = False Then
                    ' Llamada a comprobaciones anteriores envío Facturas
                    RevisaProceso()
                End If


            End Sub

            ''' <summary>
            ''' Writes nothing for this import and always reports success.
            ''' </summary>
            Public Overrides Function M_SaveParticular(ByRef oConn As SqlClient.SqlConnection, ByRef oStrBuilder As System.Text.StringBuilder) As Boolean

                Return True

            End Function

            ''' <summary>
            ''' The file is decoded with Encoding.Default, the system's ANSI code page, not UTF-8.
            ''' Both tag prefixes are removed before any check, so the Contains tests and the
            ''' deserialisation see bare element names.
            ''' </summary>
            Private Sub ProcesaXmlAeat()

                Dim cXml As String

                Try
                    cXml = File.ReadAllText(P_File, System.Text.Encoding.Default)
                Catch ex As Exception
                    P_HayError = True
                    NewMessage(ex.ToString, EventLogEntryType.Error)
                    cXml = String.Empty
                End Try

                If Not String.IsNullOrEmpty(cXml) Then

                    cXml = cXml.Replace("alvirio:", String.Empty)
                    ' Needed besides the previous replace: in "alvirioLR:Cabecera" the text
                    ' "alvirio" is followed by "L", not ":", so the first replace leaves it
                    ' intact.
                    cXml = cXml.Replace("alvirioLR:", String.Empty)

                    ' The checks are independent, so a file whose text names several root elements
                    ' runs every matching processor in turn. The processors take cXml ByRef, so
                    ' text changed by one processor is what the next check and processor see.
                    If cXml.Contains("SuministroLRFacturasEmitidas") Then
                        ProcesaFacturasEmitidasAltaModif(cXml)
                    End If

                    If cXml.Contains("SuministroLRFacturasRecibidas") Then
                        ProcesaFacturasRecibidasAltaModif(cXml)
                    End If

                    If cXml.Contains("SuministroLRDetOperacionIntracomunitaria") Then
                        ProcesaFacturasIntracomAltaModif(cXml)
                    End If


                    If cXml.Contains("SuministroLRCobrosMetalico") Then
                        ProcesaCobrosMetalicoAltaModif(cXml)
                    End If

                Else

                    ' The empty-file message is logged only when reading did not already fail, so
                    ' one error produces one message.
                    If P_HayError = False Then
                        P_HayError = True
                        NewMessage("El fichero indicado está vacío.", EventLogEntryType.Error)
                    End If

                End If

            End Sub

            ''' <summary>
            ''' Empty or Nothing input gives 0 without touching the rate table. Any other value is
            ''' looked up in P_SysTipoIva, which must already be loaded by CargaDatosMaestros.
            ''' </summary>
            Private Function GetTipoIva(ByVal TipoIva As String) As Byte
                If Not String.IsNullOrEmpty(TipoIva) Then
                    Return P_SysTipoIva.M_GetValue(TipoIva)
                Else
                    Return 0
                End If
            End Function
            ''' <summary>
            ''' Same as GetTipoIva, but the lookup uses the P_SysTipoIvaRec table.
            ''' </summary>
            Private Function GetTipoIvaRecargo(ByVal TipoIva As String) As Byte
                If Not String.IsNullOrEmpty(TipoIva) Then
                    Return P_SysTipoIvaRec.M_GetValue(TipoIva)
                Else
                    Return 0
                End If
            End Function

            ''' <summary>
            ''' Only fills the tag lists; no file or database work happens until M_Start.
            ''' </summary>
            Public Sub New(ByRef oData As BrisaNex.BrisaNex)
                MyBase.New(oData)

                ' Matriz de opciones namespaces de Envío              F.Emitidas/Recibidas
                ' 1: Nivel <SuministroLRFacturasEmitidas
                '                              <SuministroLRFacturasRecibidas> que se va a tratar
                ' 2: Nivel <Cabecera>
                '          <PeriodoImpositivo>
                '          <IDEmisorFactura>
                '          <NumSerieFacturaEmisor>
                '          <DesgloseFactura>
                '          <FechaExpedicionFacturaEmisor>
                '          <TipoFactura>
                '          <FechaOperacion>
                '          <ClaveRegimenEspecialOTrascendencia>
                '          <ImporteTotal>
                '          <DescripcionOperacion>
                '          <Contraparte>
                '          <TipoDesglose>
                '          <CuotaDeducible>
                '          <FechaRegContable>
                '          <TipoRectificativa>
                '          <FacturasRectificadas>
                '          <ImporteRectificacion>
                '          <PeriodoLiquidacion>
                '          <RefExterna>
                '
                ' 3: Nivel <RegistroLRFacturasEmitidas> 
                '          <RegistroLRFacturasRecibidas>

                aNameSpace1 = New String() {"<SuministroLRFacturasEmitidas>", "<SuministroLRFacturasRecibidas>"}

                ' Level 2 tag names shared by emitted and received invoices, including the
                ' NumSerieFacturaEmisorResumenFin variant.
                aNameSpace2 = New String() {"<Cabecera>", "<PeriodoImpositivo>", "<IDEmisorFactura>", "<NumSerieFacturaEmisor>", "<NumSerieFacturaEmisorResumenFin>", "<DesgloseFactura>", "<FechaExpedicionFacturaEmisor>", _
                                            "<TipoFactura>", "<FechaOperacion>", "<ClaveRegimenEspecialOTrascendencia>", "<ImporteTotal>", "<DescripcionOperacion>", "<Contraparte>", "<TipoDesglose>", "<CuotaDeducible>", _
                                            "<FechaRegContable>", "<TipoRectificativa>", "<FacturasRectificadas>", "<ImporteRectificacion>", "<PeriodoLiquidacion>", "<RefExterna>"}

                aNameSpace3 = New String() {"<RegistroLRFacturasEmitidas>", "<RegistroLRFacturasRecibidas>"}

                ' Matriz de opciones namespaces de Envío                     Operaciones Intracomunitarias 
                ' 1: Nivel <SuministroLRDetOperacionIntracomunitaria>
                '        que se va a tratar
                ' 2: Nivel <Cabecera>
                '          <PeriodoImpositivo>
                '          <IDEmisorFactura>
                '          <NumSerieFacturaEmisor>
                '          <FechaExpedicionFacturaEmisor>
                '          <NombreRazon>
                '          <IDOtro>
                '          <TipoOperacion>
                '          <ClaveDeclarado>
                '          <EstadoMiembro>
                '          <DescripcionBienes>
                '          <DireccionOperador>
                '          <FacturasODocumentacion>
                '
                ' 3: Nivel <RegistroLRDetOperacionIntracomunitaria> 

                aNameSpaceOpIntracom1 = New String() {"<SuministroLRDetOperacionIntracomunitaria>"}

                ' Level 2 tag names for intra-community operation records.
                aNameSpaceOpIntracom2 = New String() {"<Cabecera>", "<PeriodoImpositivo>", "<IDEmisorFactura>", "<NumSerieFacturaEmisor>", "<FechaExpedicionFacturaEmisor>", _
                                                      "<NombreRazon>", "<IDOtro>", "<TipoOperacion>", "<ClaveDeclarado>", "<EstadoMiembro>", _
                                                      "<DescripcionBienes>", "<DireccionOperador>", "<FacturasODocumentacion>"}

                aNameSpaceOpIntracom3 = New String() {"<RegistroLRDetOperacionIntracomunitaria>"}

                ' Matriz de opciones namespaces de Envío                 Operaciones Tributarias 
                ' 1: Nivel <SuministroLRCobrosMetalico>
                '        que se va a tratar
                ' 2: Nivel <Cabecera>
                '          <PeriodoImpositivo>
                '          <PeriodoLiquidacion>
                '          <IDEmisorFactura>
                '          <NumSerieFacturaEmisor>
                '          <FechaExpedicionFacturaEmisor>
                '          <NombreRazon>
                '          <IDOtro>
                '          <TipoOperacion>
                '          <ClaveDeclarado>
                '          <EstadoMiembro>
                '          <DescripcionBienes>
                '          <DireccionOperador>
                '          <FacturasODocumentacion> 
                '          <NIF>
                '
                ' 3: Nivel <RegistroLRCobrosMetalico> 

                aNameSpaceOpTributarias1 = New String() {"<SuministroLRCobrosMetalico>"}

                ' Level 2 tag names for CobrosMetalico records; unlike the intra-community list,
                ' it also has PeriodoLiquidacion and NIF.
                aNameSpaceOpTributarias2 = New String() {"<Cabecera>", "<PeriodoImpositivo>", "<PeriodoLiquidacion>", "<IDEmisorFactura>", "<NumSerieFacturaEmisor>", "<FechaExpedicionFacturaEmisor>", _
                                                         "<NombreRazon>", "<IDOtro>", "<TipoOperacion>", "<ClaveDeclarado>", "<EstadoMiembro>", _
                                                         "<DescripcionBienes>", "<DireccionOperador>", "<FacturasODocumentacion>", "<NIF>"}

                aNameSpaceOpTributarias3 = New String() {"<RegistroLRCobrosMetalico>"}

            End Sub

            ''' <summary>
            ''' cXml is passed ByRef, so the space collapsing and the added namespaces stay in the
            ''' caller's string after this returns. lstFacturasEmitidas is replaced with a new list,
            ''' even when the batch has no records. A Nothing result from the conversion sets
            ''' P_HayError.
            ''' </summary>
            Private Sub ProcesaFacturasEmitidasAltaModif(ByRef cXml As String)

                NewMessage("Procesando fichero - limpiando espacios", EventLogEntryType.Information)
                ' One Replace pass only halves runs of spaces, so it repeats until none are left.
                ' For example, five spaces become three, then two, then one. This also collapses
                ' spaces inside element text.
                While cXml.Contains("  ")
                    cXml = cXml.Replace("  ", Space(1))
                End While

                NewMessage("Procesando fichero - limpiando alvirioLR", EventLogEntryType.Information)
                cXml = cXml.Replace("alvirioLR:", String.Empty)

                NewMessage("Procesando fichero - agregando namespaces", EventLogEntryType.Information)
                ' Runs after the prefixes are stripped, so AddNamespaces receives bare tag names.
                cXml = AddNamespaces(cXml)

                NewMessage("Procesando fichero - convirtiendo fichero", EventLogEntryType.Information)
                Dim oLoteFactEmitidas As alvirioServiceFactEmitidas.SuministroLRFacturasEmitidas = ConvertFromXml(Of alvirioServiceFactEmitidas.SuministroLRFacturasEmitidas)(cXml)

                NewMessage("Procesando fichero - importando facturas", EventLogEntryType.Information)
                If Not oLoteFactEmitidas Is Nothing Then
                    lstFacturasEmitidas = New List(Of Facturas.Emitida)
                    ' A batch without RegistroLRFacturasEmitidas leaves an empty list rather than
                    ' Nothing.
                    If Not oLoteFactEmitidas.RegistroLRFacturasEmitidas Is Nothing Then
                        For Each vFactura As alvirioServiceFactEmitidas.LRfacturasEmitidasType In oLoteFactEmitidas.RegistroLRFacturasEmitidas
                            lstFacturasEmitidas.Add(alvirioFactura2FacturaEmitida(vFactura))
                        Next
                    End If
                Else
                    P_HayError = True
                End If

            End Sub


        End Class
#End Region


#End Region

    End Module
