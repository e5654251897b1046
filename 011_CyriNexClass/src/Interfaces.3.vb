Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Math
Imports LumenWorks.Framework.IO.Csv


Imports System.Text.RegularExpressions
Imports System.Xml.Serialization

Partial Module Interfaces

    Partial Public Class Velvovex
        Inherits InxFacturas


        Public Property P_FacturasEmitidas As Boolean
        Public Property P_FacturasRecibidas As Boolean
        Public Property P_CobrosEmitidas As Boolean
        Public Property P_PagosRecibidas As Boolean

        ''' <summary>
        ''' Ids collected here are set to eds_siipen = 0 by M_SaveParticular.
        ''' </summary>
        Private lstEdiEenviAlvirio As List(Of Integer)
        Private lstTiposIvaVelvovex As List(Of TiposIvaVelvovex)

        Public Property P_Data2 As BrisaNexOdbc


        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            MyBase.New(oData)

        End Sub

        ''' <summary>
        ''' Each step runs only while P_HayError is still False. Once one step sets it, the later
        ''' ones are skipped and RevisaProceso does not run.
        ''' </summary>
        Public Overrides Sub M_Start(acy_id As Integer)
            P_Cancel = False
            AcyId = acy_id
            TipoProceso = TiposProceso.CuentasOperaciones

            PreparaConexion(acy_id)

            ' Reset on every run so that batch ids from an earlier run are not marked again.
            lstEdiEenviAlvirio = New List(Of Integer)

            If P_HayError = False Then
                oDatosEmpresa = GetDatosEmpresa(acy_id)
            Else
                ' Cleared on error so that no company data from an earlier run is kept.
                oDatosEmpresa = Nothing
            End If

            If P_HayError = False AndAlso Me.P_FacturasEmitidas Then
                GetFacturasEmitidas()
            End If

            If P_HayError = False AndAlso Me.P_FacturasRecibidas Then
                GetFacturasRecibidas()
            End If

            If P_HayError = False AndAlso Me.P_CobrosEmitidas Then
            End If

            If P_HayError = False AndAlso Me.P_PagosRecibidas Then
                GetPagosRecibidas()
            End If

            If P_HayError = False Then
                RevisaProceso()
            Else
                NewMessage("Se han producido errores durante el proceso.", EventLogEntryType.Error)
            End If
        End Sub

        ''' <summary>
        ''' The id is an Integer, so only its numeric text is inserted into the statement.
        ''' </summary>
        Private Const sqlUpdateEdiEnviAlvirio As String = "update Edi_Envi_ALVIRIO set eds_siipen = 0 where eds_id = {0}"

        ''' <summary>
        ''' Builds one batch with an update per collected eds_id, one per line, and writes it
        ''' through P_Data2, where Edi_Envi_ALVIRIO lives. An empty list writes nothing and returns
        ''' True. A failed write logs the error and returns False.
        ''' </summary>
        Public Overrides Function M_SaveParticular(ByRef oConn As SqlConnection, ByRef oStrBuilder As Text.StringBuilder) As Boolean
            Dim sSql As String = String.Empty

            Dim oEnumerable As List(Of Integer).Enumerator

            ' Nothing when M_Start has not run, in which case no update is built.
            If lstEdiEenviAlvirio IsNot Nothing Then
                oEnumerable = lstEdiEenviAlvirio.GetEnumerator
                While oEnumerable.MoveNext
                    sSql += String.Format(sqlUpdateEdiEnviAlvirio, oEnumerable.Current.ToString) + Environment.NewLine
                End While
            End If

            M_SaveParticular = True
            If String.IsNullOrEmpty(sSql) = False Then
                If P_Data2.M_DBSQLWrite(sSql) = False Then
                    NewMessage(P_Data2.P_ErrorDescription, EventLogEntryType.Error)
                    M_SaveParticular = False
                End If
            End If
        End Function

        ''' <summary>
        ''' The master data loads run only after both connections are proven, because the IVA types
        ''' are read through P_Data2.
        ''' </summary>
        Private Sub PreparaConexion(acy_id As Integer)

            PreparaConexionCyriNex()

            If P_HayError = False Then
                NewMessage("Probando conexión con Velvovex...", EventLogEntryType.Information)

                Dim sError As String = PruebaConexionVelvovex(acy_id)
                If String.IsNullOrEmpty(sError) Then

                    Dim sOdbc As String = GetOdbcEspecial(acy_id)

                    Me.P_Data2 = New BrisaNexOdbc(sOdbc)
                Else
                    NewMessage(sError, EventLogEntryType.Error)
                    Me.P_HayError = True
                End If
            End If

            If P_HayError = False Then
                CargaDatosMaestros()
                CargaDatosMaestrosTiposIvaVelvovex()
            End If

        End Sub

        ''' <summary>
        ''' Returns an empty string unless exactly one row is found. Trailing blanks are removed
        ''' before the value is used as a connection string.
        ''' </summary>
        Public Function GetOdbcEspecial(acy_id As Integer) As String
            Dim cSQL As String = "select acy_odbcro from Acc_Company where acy_id = "

            Dim ldata As List(Of Object)
            ldata = P_Data.M_DBSQLExecReader(cSQL + acy_id.ToString, Nothing)

            Dim sOdbc As String = String.Empty
            If ldata IsNot Nothing AndAlso ldata.Count = 1 Then
                sOdbc = ldata(0).ToString.TrimEnd
            End If

            GetOdbcEspecial = sOdbc
        End Function

        ''' <summary>
        ''' Returns an empty string on success, or the error text. The query asks for f1f_id = 0, so
        ''' it only checks that Fact1 can be read. The test connection is closed whatever the
        ''' outcome.
        ''' </summary>
        Public Function PruebaConexionVelvovex(acy_id As Integer) As String
            Dim sOdbc As String = GetOdbcEspecial(acy_id)
            Dim oData2 As New BrisaNexOdbc(sOdbc)
            Dim oConn As OdbcConnection = oData2.M_DBConnect(True)

            Dim sError As String = String.Empty
            If String.IsNullOrEmpty(oData2.P_ErrorDescription) Then
                oData2.M_DBSQLExec("select f1f_id from Fact1 where f1f_id = 0", "T_PRUEBA", False, False, Nothing)
            End If

            If String.IsNullOrEmpty(oData2.P_ErrorDescription) = False Then
                sError = oData2.P_ErrorDescription
            End If

            If oConn IsNot Nothing Then
                oConn.Close()
                oConn.Dispose()
                oConn = Nothing
            End If
            PruebaConexionVelvovex = sError
        End Function

        ''' <summary>
        ''' IVA and IGIC ids share one list. Find returns the first match, so an id present in both
        ''' tables resolves to the Q_Iva_Paises entry because that table is loaded first.
        ''' </summary>
        Private Sub CargaDatosMaestrosTiposIvaVelvovex()
            Dim dt As DataTable
            Dim dr As DataRow

            lstTiposIvaVelvovex = New List(Of TiposIvaVelvovex)

            dt = P_Data2.M_DBSQLExec("select qiv_id, qiv_tipo from Q_Iva_Paises", "TMP_IVAPAISES", False, False, Nothing)
            For Each dr In dt.Rows
                ' CSng throws on a null rate, so both tables need a rate on every row.
                lstTiposIvaVelvovex.Add(New TiposIvaVelvovex() With {.id = dr.Field(Of Integer)(0), .tipo = CSng(dr(1))})
            Next

            dt = P_Data2.M_DBSQLExec("select qig_id, qig_tipo from Q_Igic", "TMP_IGIC", False, False, Nothing)
            For Each dr In dt.Rows
                lstTiposIvaVelvovex.Add(New TiposIvaVelvovex() With {.id = dr.Field(Of Integer)(0), .tipo = CSng(dr(1)), .igic = True})
            Next
        End Sub

        ''' <summary>
        ''' IVA ids map through P_SysTipoIva using the formatted rate. IGIC ids always give 4 and
        ''' set lHayIgic. An unknown id gives 0. lHayIgic is only ever set to True, so the caller
        ''' must reset it.
        ''' </summary>
        Private Function GetIvaTipo(qiv_id As Integer, ByRef lHayIgic As Boolean) As Byte
            Dim oTipoIva As TiposIvaVelvovex = lstTiposIvaVelvovex.Find(Function(oTipo) oTipo.id = qiv_id)
            If oTipoIva IsNot Nothing Then
                If oTipoIva.igic = False Then
                    Return P_SysTipoIva.M_GetValue(oTipoIva.tipo.ToString(strFormatInteger))
                Else
                    lHayIgic = True
                    Return 4
                End If
            End If

            GetIvaTipo = 0
        End Function

        ''' <summary>
        ''' A code not listed leaves the result at 0, which is then replaced by eCobOtros.
        ''' </summary>
        Protected Friend Function GetMedioCobroPago(ByVal n000014 As Short) As Byte
            Select Case n000014
                Case 1 ' metalico
                    GetMedioCobroPago = Cobros.Cobro.TipoMedioCobro.eCobMetalico
                Case 2 ' cheque
                    GetMedioCobroPago = Cobros.Cobro.TipoMedioCobro.eCobCheque
                Case 3 ' tarjeta
                    GetMedioCobroPago = Cobros.Cobro.TipoMedioCobro.eCobMetalico
                Case 4 ' P.Pendiente
                    GetMedioCobroPago = Cobros.Cobro.TipoMedioCobro.eCobMetalico
                Case 5 ' Título
                    GetMedioCobroPago = Cobros.Cobro.TipoMedioCobro.eCobMetalico
                Case 7 ' Pagaré
                    GetMedioCobroPago = Cobros.Cobro.TipoMedioCobro.eCobOtros
                Case 9 ' REM Anticipo 
                    GetMedioCobroPago = Cobros.Cobro.TipoMedioCobro.eCobOtros
                Case 20 ' Giro bancario
                    GetMedioCobroPago = Cobros.Cobro.TipoMedioCobro.eCobMetalico
                Case 100 ' Compensación B.I. 95.2
                    GetMedioCobroPago = Cobros.Cobro.TipoMedioCobro.eCobOtros
            End Select

            If GetMedioCobroPago = 0 Then
                GetMedioCobroPago = Cobros.Cobro.TipoMedioCobro.eCobOtros
            End If
        End Function

        ''' <summary>
        ''' Ids 0 and 64 return the NIF unchanged, and so does an empty or null NIF. Any other id
        ''' must exist in P_GeoCountries, or reading ge1_iso fails. Example: ISO "FR" with NIF
        ''' "12345678901" gives "FR12345678901". A NIF that already starts with "FR" is returned as
        ''' is. The prefix match is case-sensitive, and a one-character NIF always gets the prefix.
        ''' </summary>
        Protected Friend Function GetNifIso(NIF As String, Ge1Id As Integer) As String
            Dim oGeoPais As SysTipos.GeoCountry.Pais

            If Ge1Id = 64 OrElse Ge1Id = 0 Then
                GetNifIso = NIF
                Exit Function
            End If

            If String.IsNullOrEmpty(NIF) Then GetNifIso = NIF : Exit Function

            oGeoPais = Me.P_GeoCountries.lstGeoCountry.Find(Function(oPais) oPais.ge1_id = Ge1Id)

            If NIF.Length >= 2 Then
                If oGeoPais.ge1_iso.Equals(NIF.Substring(0, 2)) Then
                    GetNifIso = NIF : Exit Function
                End If
            End If

            GetNifIso = oGeoPais.ge1_iso + NIF
        End Function
        ''' <summary>
        ''' The list is recreated first so that later steps see an empty list rather than a previous
        ''' run's invoices.
        ''' </summary>
        Private Sub GetFacturasEmitidas()
            lstFacturasEmitidas = New List(Of Facturas.Emitida)

            Dim oConnOdbc As OdbcConnection
            If P_HayError = False Then
                P_Data2.P_SilentMode = True
                oConnOdbc = P_Data2.M_DBConnect(True)
            Else
                oConnOdbc = Nothing
            End If

            If P_HayError = False Then

                If P_HayError = False AndAlso P_Cancel = False Then
                    NewMessage("Obteniendo facturas emitidas (cab)...", EventLogEntryType.Information)
                    GetFacturasEmitidasCab(oConnOdbc)
                End If

                ' IVA lines are read only when headers were found, since they are matched to those
                ' invoices.
                If P_HayError = False AndAlso P_Cancel = False AndAlso lstFacturasEmitidas.Count > 0 Then
                    NewMessage("Obteniendo facturas emitidas (Iva)...", EventLogEntryType.Information)
                    GetFacturasEmitidasIva(oConnOdbc)
                End If

                oConnOdbc.Close()
                oConnOdbc.Dispose()

                ' Totals are computed after the IVA lines are loaded, because each total depends
                ' on them.
                If P_HayError = False Then
                    Dim oFact As Facturas.Emitida
                    For Each oFact In lstFacturasEmitidas
                        oFact.M_CalculaTotal()
                    Next
                End If
            End If

        End Sub

        Const valOneAsByte As Byte = 1

        ''' <summary>
        ''' Only invoices in batches still pending (eds_siipen = 1, eds_tipo = 0) and with line type
        ''' 1 are read. Clearing eds_siipen on save keeps them from being read again.
        ''' </summary>
        Const sqlFacturasEmitidas As String = "SELECT dbo.fact1.f1f_id, Serie.tb2_texto, dbo.fact1.f1f_numero, dbo.fact1.f1f_fecha, dbo.fact1.f1f_base, " +
                      "dbo.fact1.f1f_anulad, dbo.Cliente.cli_nombre, dbo.Cliente.cli_nif, dbo.Pais.pai_ccod, dbo.fact1.f1f_f1f_re, dbo.fact1.f1f_rectif, dbo.fact1.f1f_003026, " +
                      "dbo.fact1.f1f_billin, dbo.fact1.f1f_dcrea, EDI_ENVI_ALVIRIO.eds_id, dbo.cia.cia_numfac, dbo.cia.cia_303tip, dbo.Pais.pai_tipo, dbo.Cliente2.cli_NoRoi, " +
                      "dbo.fact1.f1f_iva, dbo.fact1.f1f_reclam " +
                      "FROM dbo.fact1 " +
                      "INNER JOIN dbo.Cia ON dbo.fact1.f1f_cia_id = dbo.Cia.cia_id " +
                      "Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.fact1.f1f_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo = 1 " +
                      "Inner join EDI_ENVI_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_eds_id = EDI_ENVI_ALVIRIO.eds_id and EDI_ENVI_ALVIRIO.eds_siipen = 1 " +
                      "INNER JOIN dbo.Cliente ON dbo.Fact1.f1f_cli_id = dbo.Cliente.cli_id " +
                      "INNER JOIN dbo.Cliente2 ON dbo.Cliente.cli_id = dbo.Cliente2.cli_id " +
                      "INNER JOIN dbo.Pais ON dbo.Cliente.cli_pai_id = dbo.Pais.pai_id " +
                      "INNER JOIN dbo.tab_2 AS Serie ON dbo.fact1.f1f_q_seri = Serie.tb2_codigo AND Serie.tb2_tb1_id = 3020 " +
                      "WHERE dbo.cia.cia_nif = @locianif and EDI_ENVI_ALVIRIO.eds_tipo = 0"

        ''' <summary>
        ''' Lines flagged f1l_excsii are left out. Rows are grouped per invoice and tax combination,
        ''' with the base summed. The outer join keeps lines with no Q_340_Prop row, whose columns
        ''' then come back null.
        ''' </summary>
        Const sqlFacturasEmitidasIva As String = "SELECT dbo.Faclin1.f1l_f1f_id, dbo.Faclin1.f1l_qiv_id, dbo.Faclin1.f1l_003004, dbo.Fac_Conc.fco_catego, dbo.Faclin1.f1l_003025, " +
                      "dbo.Faclin1.f1l_003022, dbo.Faclin1.f1l_igic, dbo.fact1.f1f_nBien, dbo.Q_340_Prop.q34_003023, " +
                      "dbo.Q_340_Prop.q34_nvalsii, dbo.Q_340_Prop.q34_cvalsii, sum(dbo.Faclin1.f1l_base) as base " +
                      "FROM dbo.Faclin1 " +
                      "Inner join dbo.Fact1 on dbo.Faclin1.f1l_f1f_id = dbo.Fact1.f1f_id and dbo.Faclin1.f1l_excsii = 0 " +
                      "Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.fact1.f1f_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo = 1 " +
                      "Inner join EDI_ENVI_ALVIRIO on ds2_eds_id = eds_id and eds_siipen = 1 " +
                      "inner join dbo.Cia ON dbo.fact1.f1f_cia_id = dbo.Cia.cia_id " +
                      "inner join dbo.Fac_Conc on dbo.Faclin1.f1l_fco_id = dbo.Fac_Conc.fco_id " +
                      "left outer join dbo.Q_340_Prop on dbo.Q_340_Prop.q34_x_id = dbo.Faclin1.f1l_id and dbo.Q_340_Prop.q34_001014 = 4 " +
                      "WHERE dbo.cia.cia_nif = @locianif and EDI_ENVI_ALVIRIO.eds_tipo = 0 " +
                      "group by dbo.Faclin1.f1l_f1f_id, dbo.Faclin1.f1l_qiv_id, dbo.Faclin1.f1l_003004, dbo.Fac_Conc.fco_catego, dbo.Faclin1.f1l_003025, " +
                      "dbo.Faclin1.f1l_003022, dbo.Faclin1.f1l_igic, dbo.fact1.f1f_nBien, dbo.Q_340_Prop.q34_003023, " +
                      "dbo.Q_340_Prop.q34_nvalsii, dbo.Q_340_Prop.q34_cvalsii"

        Const sqlFacturaEmitida As String = "SELECT dbo.fact1.f1f_id, Serie.tb2_texto, dbo.fact1.f1f_numero, dbo.fact1.f1f_fecha, dbo.fact1.f1f_base, " +
                      "dbo.fact1.f1f_iva, dbo.cia.cia_numfac, dbo.fact1.f1f_dCrea " +
                      "FROM dbo.fact1 " +
                      "INNER JOIN dbo.tab_2 AS Serie ON dbo.fact1.f1f_q_seri = Serie.tb2_codigo AND Serie.tb2_tb1_id = 3020 " +
                      "INNER JOIN dbo.Cia ON dbo.fact1.f1f_cia_id = dbo.Cia.cia_id " +
                      "where dbo.fact1.f1f_id = @lof1fid"

        ''' <summary>
        ''' Line types 2 and 3 both select received invoices.
        ''' </summary>
        Const sqlFacturasRecibidas As String = "SELECT dbo.fact2.f2f_id, dbo.fact2.f2f_numero, dbo.fact2.f2f_fcfact, dbo.fact2.f2f_fecha, dbo.fact2.f2f_dCrea, dbo.fact2.f2f_total, " +
                      "dbo.fact2.f2f_anulad, dbo.Proveed.pvd_nombre, dbo.Proveed.pvd_nif, dbo.Pais.pai_ccod, dbo.fact2.f2f_f2f_re, dbo.fact2.f2f_ccaja, dbo.fact2.f2f_003027, " +
                      "EDI_ENVI_ALVIRIO.eds_id, dbo.fact2.f2f_fcrec, dbo.cia.cia_303tip, dbo.Pais.pai_tipo, dbo.fact2.f2f_autofa " +
                      "FROM dbo.Fact2 " +
                      "INNER JOIN dbo.Cia ON dbo.fact2.f2f_cia_id = dbo.Cia.cia_id " +
                      "Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.fact2.f2f_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo in (2,3) " +
                      "Inner join EDI_ENVI_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_eds_id = EDI_ENVI_ALVIRIO.eds_id and EDI_ENVI_ALVIRIO.eds_siipen = 1 " +
                      "INNER JOIN dbo.Proveed ON dbo.fact2.f2f_pvd_id = dbo.Proveed.pvd_id " +
                      "INNER JOIN dbo.Pais ON dbo.Proveed.pvd_pai_id = dbo.Pais.pai_id " +
                      "WHERE dbo.cia.cia_nif = @locianif and EDI_ENVI_ALVIRIO.eds_tipo = 0"

        ''' <summary>
        ''' A line with no Q_340_Prop row gets 1 for q34_003024 instead of null. Base and VAT are
        ''' summed per group.
        ''' </summary>
        Const sqlFacturasRecibidasIva As String = "SELECT dbo.faclin2.f2l_f2f_id, dbo.faclin2.f2l_qiv_id, dbo.faclin2.f2l_qiv_au, " +
                      "isnull(dbo.Q_340_Prop.q34_003024, 1) as q34_003024, dbo.fact2.f2f_anulad, dbo.Faclin2.f2l_autoEx, sum(f2l_base) as base, sum(f2l_iva) as iva " +
                      "FROM dbo.Faclin2 " +
                      "Inner join dbo.Fact2 on dbo.faclin2.f2l_f2f_id = dbo.fact2.f2f_id and dbo.Faclin2.f2l_excsii = 0 " +
                      "Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.fact2.f2f_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo in (2,3) " +
                      "Inner join EDI_ENVI_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_eds_id = EDI_ENVI_ALVIRIO.eds_id and EDI_ENVI_ALVIRIO.eds_siipen = 1 " +
                      "inner join dbo.Cia ON dbo.fact2.f2f_cia_id = dbo.Cia.cia_id " +
                      "left outer join dbo.Q_340_Prop on dbo.Q_340_Prop.q34_x_id = dbo.faclin2.f2l_id and dbo.Q_340_Prop.q34_001014 = 4 " +
                      "WHERE dbo.cia.cia_nif = @locianif and EDI_ENVI_ALVIRIO.eds_tipo = 0 " +
                      "group by dbo.faclin2.f2l_f2f_id, dbo.faclin2.f2l_qiv_id, dbo.faclin2.f2l_qiv_au,  isnull(dbo.Q_340_Prop.q34_003024, 1), dbo.fact2.f2f_anulad, dbo.Faclin2.f2l_autoEx"

        Const sqlParamFecha303 As String = "select or2_frCrea from A_Orden2 where or2_id = 1"

        Const sqlCobrosEmitidas As String = "SELECT dbo.Q_CobFac.qcf_id, dbo.fact1.f1f_id, Serie.tb2_texto, dbo.fact1.f1f_numero, " +
                    "dbo.fact1.f1f_fecha, dbo.fact1.f1f_total, dbo.Cliente.cli_nombre, dbo.Cliente.cli_nif, dbo.Pais.pai_ccod, " +
                    "dbo.Q_CobFac.qcf_imp, dbo.Q_Cobro.qcb_fecha, dbo.Q_Cobro.qcb_id, EDI_ENVI_ALVIRIO.eds_id " +
                    "FROM dbo.fact1 " +
                    "INNER JOIN dbo.Cia ON dbo.fact1.f1f_cia_id = dbo.Cia.cia_id " +
                    "Inner join dbo.Q_CobFac on dbo.Q_CobFac.qcf_f1f_id = dbo.fact1.f1f_id " +
                    "Inner join dbo.q_cobro on dbo.Q_CobFac.qcf_qcb_id = dbo.q_cobro.qcb_id " +
                    "INNER JOIN dbo.Cliente ON dbo.Fact1.f1f_cli_id = dbo.Cliente.cli_id " +
                    "INNER JOIN dbo.Pais ON dbo.Cliente.cli_pai_id = dbo.Pais.pai_id " +
                    "INNER JOIN dbo.tab_2 AS Serie ON dbo.fact1.f1f_q_seri = Serie.tb2_codigo AND Serie.tb2_tb1_id = 3020 " +
                    "Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.Q_CobFac.qcf_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo = 3 " +
                    "Inner join EDI_ENVI_ALVIRIO on ds2_eds_id = EDI_ENVI_ALVIRIO.eds_id and EDI_ENVI_ALVIRIO.eds_siipen = 1 " +
                    "WHERE dbo.cia.cia_nif = @locianif and EDI_ENVI_ALVIRIO.eds_tipo = 0"

        ''' <summary>
        ''' Only cash-basis received invoices (f2f_ccaja = 1) are included, giving one row per
        ''' payment link of line type 4. cba_iban is null when the payment line has no bank account.
        ''' </summary>
        Const sqlPagosRecibidas As String = "SELECT dbo.Pagfac.pgf_id, dbo.fact2.f2f_id, dbo.fact2.f2f_numero, dbo.fact2.f2f_fcfact, dbo.fact2.f2f_total, " +
                      "dbo.Proveed.pvd_nombre, dbo.Proveed.pvd_nif, dbo.Pais.pai_ccod, dbo.Pagfac.pgf_imp, " +
                      "dbo.Paglin.pg2_numero, dbo.Paglin.pg2_fecha, dbo.Paglin.pg2_q_fpag, dbo.Cuenban.cba_iban, EDI_ENVI_ALVIRIO.eds_id " +
                      "FROM dbo.Fact2 " +
                      "Inner Join dbo.Cia ON dbo.fact2.f2f_cia_id = dbo.Cia.cia_id and dbo.fact2.f2f_ccaja = 1 " +
                      "Inner join dbo.Pagfac on dbo.Pagfac.pgf_x_id = dbo.fact2.f2f_id " +
                      "Inner join dbo.Paglin on dbo.Paglin.pg2_id = dbo.Pagfac.pgf_pg2_id " +
                      "INNER JOIN dbo.Proveed ON dbo.fact2.f2f_pvd_id = dbo.Proveed.pvd_id " +
                      "INNER JOIN dbo.Pais ON dbo.Proveed.pvd_pai_id = dbo.Pais.pai_id " +
                      "Inner join EDI_ENVI_LIN_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_x_id = dbo.Pagfac.pgf_id and EDI_ENVI_LIN_ALVIRIO.ds2_tipo = 4 " +
                      "Inner join EDI_ENVI_ALVIRIO on EDI_ENVI_LIN_ALVIRIO.ds2_eds_id = EDI_ENVI_ALVIRIO.eds_id and EDI_ENVI_ALVIRIO.eds_siipen = 1 " +
                      "left outer join dbo.Cuenban on dbo.Paglin.pg2_cba_id = dbo.Cuenban.cba_id " +
                      "WHERE dbo.cia.cia_nif = @locianif and EDI_ENVI_ALVIRIO.eds_tipo = 0"

    End Class


End Module
