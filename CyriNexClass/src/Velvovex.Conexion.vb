' Partial class Velvovex extends InxFacturas to read invoices, collections and payments from a
' second database reached through ODBC. M_Start clears its state and prepares both connections. It
' then loads company data and runs each enabled extraction step in turn. Every step checks
' P_HayError again. The run ends with RevisaProceso or an error message. PreparaConexion tests the
' ODBC link before creating P_Data2 and loading the VAT rates that GetIvaTipo reads, and
' M_SaveParticular later resets, through P_Data2, the eds_id values collected in
' lstEdiEenviAlvirio.
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Math
Imports LumenWorks.Framework.IO.Csv


Imports System.Text.RegularExpressions
Imports System.Xml.Serialization

Partial Module Interfaces

    Partial Public Class Velvovex
        Inherits InxFacturas


        ''' <summary>
        ''' These four flags choose which extraction steps M_Start runs; each defaults to False, so
        ''' a caller must set at least one for any data to be read.
        ''' </summary>
        Public Property P_FacturasEmitidas As Boolean
        Public Property P_FacturasRecibidas As Boolean
        Public Property P_CobrosEmitidas As Boolean
        Public Property P_PagosRecibidas As Boolean

        ''' <summary>
        ''' Holds eds_id values for M_SaveParticular; M_Start replaces it with an empty list, so ids
        ''' from an earlier run are never written again.
        ''' </summary>
        Private lstEdiEenviAlvirio As List(Of Integer)
        ''' <summary>
        ''' Rates from Q_Iva_Paises and Q_Igic share this list; lookups by id return the first
        ''' match, so a Q_Iva_Paises id hides an equal Q_Igic id.
        ''' </summary>
        Private lstTiposIvaVelvovex As List(Of TiposIvaVelvovex)

        ''' <summary>
        ''' Assigned only after PruebaConexionVelvovex reports no error.
        ''' </summary>
        Public Property P_Data2 As BrisaNexOdbc


        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            MyBase.New(oData)

        End Sub

        Public Overrides Sub M_Start(acy_id As Integer)
            P_Cancel = False
            AcyId = acy_id
            ' TipoProceso must be set before PreparaConexion.
            TipoProceso = 1

            PreparaConexion(acy_id)

            lstEdiEenviAlvirio = New List(Of Integer)

            ' After a connection failure oDatosEmpresa is cleared, so values from a previous run
            ' are not reused.
            If P_HayError = False Then
                oDatosEmpresa = GetDatosEmpresa(acy_id)
            Else
                oDatosEmpresa = Nothing
            End If

            ' Each step checks P_HayError again, so an error in one step skips every later step.
            If P_HayError = False AndAlso Me.P_FacturasEmitidas Then
                GetFacturasEmitidas()
            End If

            If P_HayError = False AndAlso Me.P_FacturasRecibidas Then
                GetFacturasRecibidas()
            End If

            If P_HayError = False AndAlso Me.P_CobrosEmitidas Then
                GetCobrosEmitidas()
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
        ''' With eds_id 42, String.Format gives "update Edi_Envi_ALVIRIO set eds_siipen = 0 where
        ''' eds_id = 42;".
        ''' </summary>
        Private Const sqlUpdateEdiEnviAlvirio As String = "update Edi_Envi_ALVIRIO set eds_siipen = 0 where eds_id = {0};"

        ''' <summary>
        ''' Builds one batch with an update per collected eds_id, one per line, and writes it
        ''' through P_Data2, where Edi_Envi_ALVIRIO lives. An empty list writes nothing and returns
        ''' True. A failed write logs the error and returns False.
        ''' </summary>
        Public Overrides Function M_SaveParticular(ByRef oConn As SqlConnection, ByRef oStrBuilder As Text.StringBuilder) As Boolean
            Dim sSql As String = String.Empty

            Dim oEnumerable As List(Of Integer).Enumerator

            If lstEdiEenviAlvirio IsNot Nothing Then
                oEnumerable = lstEdiEenviAlvirio.GetEnumerator
                While oEnumerable.MoveNext
                    ' The ids 5 and 9 give two update statements on separate lines, sent together
                    ' in one write.
                    sSql += String.Format(sqlUpdateEdiEnviAlvirio, oEnumerable.Current.ToString) + Environment.NewLine
                End While
            End If

            ' The result starts as True so that an empty or Nothing list counts as success.
            M_SaveParticular = True
            If String.IsNullOrEmpty(sSql) = False Then
                If P_Data2.M_DBSQLWrite(sSql) = False Then
                    NewMessage(P_Data2.P_ErrorDescription, EventLogEntryType.Error)
                    M_SaveParticular = False
                End If
            End If
        End Function

        ''' <summary>
        ''' Checks P_HayError after each stage, so master data is loaded only when both the CyriNex
        ''' and Velvovex connections are ready.
        ''' </summary>
        Private Sub PreparaConexion(acy_id As Integer)

            PreparaConexionCyriNex()

            If P_HayError = False Then
                NewMessage("Probando conexión con Velvovex...", EventLogEntryType.Information)

                Dim sError As String = PruebaConexionVelvovex(acy_id)
                If String.IsNullOrEmpty(sError) Then

                    ' The connection string is read a second time here, because
                    ' PruebaConexionVelvovex keeps its own copy private.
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
        ''' Returns an empty string when the query yields no row or more than one. TrimEnd removes
        ''' trailing padding from the stored value.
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
        ''' The query asks for f1f_id = 0 only to prove that Fact1 can be read. It returns the ODBC
        ''' error text, or an empty string on success.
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

            ' The test connection is closed even when the query failed, so a failed test does not
            ' leave an open link.
            If oConn IsNot Nothing Then
                oConn.Close()
                oConn.Dispose()
                oConn = Nothing
            End If
            PruebaConexionVelvovex = sError
        End Function

        Private Sub CargaDatosMaestrosTiposIvaVelvovex()
            Dim dt As DataTable
            Dim dr As DataRow

            lstTiposIvaVelvovex = New List(Of TiposIvaVelvovex)

            ' In both queries, column 0 is read as an Integer id and column 1 is converted with
            ' CSng to the rate.
            dt = P_Data2.M_DBSQLExec("select qiv_id, qiv_tipo from Q_Iva_Paises", "TMP_IVAPAISES", False, False, Nothing)
            For Each dr In dt.Rows
                lstTiposIvaVelvovex.Add(New TiposIvaVelvovex() With {.id = dr.Field(Of Integer)(0), .tipo = CSng(dr(1))})
            Next

            dt = P_Data2.M_DBSQLExec("select qig_id, qig_tipo from Q_Igic", "TMP_IGIC", False, False, Nothing)
            For Each dr In dt.Rows
                ' The igic flag is what lets GetIvaTipo tell the two tables' rates apart.
                lstTiposIvaVelvovex.Add(New TiposIvaVelvovex() With {.id = dr.Field(Of Integer)(0), .tipo = CSng(dr(1)), .igic = True})
            Next
        End Sub

        ''' <summary>
        ''' A VAT rate is formatted with strFormatInteger and mapped through P_SysTipoIva. Any IGIC
        ''' rate returns 4 and sets lHayIgic. An unknown id returns 0 and leaves lHayIgic unchanged.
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
        ''' Only code 2 maps to valCheque. An unlisted code leaves the result at its default of 0,
        ''' which the check below turns into valOtros.
        ''' </summary>
        Protected Friend Function GetMedioCobroPago(ByVal n000014 As Short) As Byte
            Select Case n000014
                Case 1 ' metalico
                    GetMedioCobroPago = SysTipos.SysTipoMedio.valOtros
                Case 2 ' cheque
                    GetMedioCobroPago = SysTipos.SysTipoMedio.valCheque
                Case 3 ' tarjeta
                    GetMedioCobroPago = SysTipos.SysTipoMedio.valOtros
                Case 4 ' P.Pendiente
                    GetMedioCobroPago = SysTipos.SysTipoMedio.valOtros
                Case 5 ' Título
                    GetMedioCobroPago = SysTipos.SysTipoMedio.valOtros
                Case 7 ' Pagaré
                    GetMedioCobroPago = SysTipos.SysTipoMedio.valOtros
                Case 9 ' REM Anticipo 
                    GetMedioCobroPago = SysTipos.SysTipoMedio.valOtros
                Case 20 ' Giro bancario
                    GetMedioCobroPago = SysTipos.SysTipoMedio.valOtros
                Case 100 ' Compensación B.I. 95.2
                    GetMedioCobroPago = SysTipos.SysTipoMedio.valOtros
            End Select

            If GetMedioCobroPago = 0 Then
                GetMedioCobroPago = SysTipos.SysTipoMedio.valOtros
            End If
        End Function

        ''' <summary>
        ''' Spain or country 0 returns the NIF unchanged, and so does an empty NIF. Otherwise the
        ''' country's ISO code is prefixed unless the NIF already starts with it, compared
        ''' case-sensitively. With ISO "FR", "12345" becomes "FR12345", while "FR12345" stays as it
        ''' is.
        ''' </summary>
        Protected Friend Function GetNifIso(NIF As String, Ge1Id As Integer) As String
            Dim oGeoPais As SysTipos.GeoCountry.Pais

            If Ge1Id = SysTipos.GeoCountry.valEspana OrElse Ge1Id = 0 Then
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
        ''' lstFacturasEmitidas is recreated empty before any check, so callers see an empty list
        ''' when the connection step is skipped.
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

                ' The VAT query runs only when headers were found, because it fills lines on
                ' invoices already in the list.
                If P_HayError = False AndAlso P_Cancel = False AndAlso lstFacturasEmitidas.Count > 0 Then
                    NewMessage("Obteniendo facturas emitidas (Iva)...", EventLogEntryType.Information)
                    GetFacturasEmitidasIva(oConnOdbc)
                End If

                ' The ODBC connection is closed before the totals are computed, because
                ' M_CalculaTotal works only on data already in memory.
                oConnOdbc.Close()
                oConnOdbc.Dispose()

                If P_HayError = False Then
                    ' Totals are computed last, after the header and VAT lines have both been
                    ' loaded.
                    Dim oFact As Facturas.Emitida
                    For Each oFact In lstFacturasEmitidas
                        oFact.M_CalculaTotal()
                    Next
                End If
            End If

        End Sub

        Const valOneAsByte As Byte = 1


        ''' <summary>
        ''' Reads the or2_frCrea value of the A_Orden2 row whose or2_id is 1.
        ''' </summary>
        Const sqlParamFecha303 As String = "select or2_frCrea from A_Orden2 where or2_id = 1"


    End Class


End Module
