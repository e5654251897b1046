<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Com_Consultar
    Inherits QuaneDex.ET_F_BaseClass

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CboConsulta As TormeLio.ET_C_CboTab
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents CmdConsultar As TormeLio.ET_C_Button
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents GrdResultados As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents BtExcel As ToolStripButton
    Friend WithEvents BtCsv As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents Thermo As ToolStripProgressBar
    Friend WithEvents txt_Mensaje As ToolStripLabel
    Friend WithEvents BtXml As ToolStripButton
    Friend WithEvents BtOpen As ToolStripButton
    Friend WithEvents LblModoEnvio As TormeLio.ET_C_Label
    Friend WithEvents BtRecoverCSV As ToolStripButton
    Friend WithEvents TxtEjercicio As TormeLio.ET_C_TextBox
    Friend WithEvents CboPeriodo As TormeLio.ET_C_CboTab
    Friend WithEvents LblFacturaPeriodo As TormeLio.ET_C_Label

    ''' <summary>
    ''' Raw response text from the last query, cleared when a new query starts. BtXml is enabled
    ''' only when it is non-empty, and BtXml_Click writes it to disk as is.
    ''' </summary>
    Private XmlResponse As String
    ''' <summary>
    ''' Declared WithEvents so Handles clauses bind to its events. Assigning a new instance moves
    ''' those handlers to it automatically.
    ''' </summary>
    Friend WithEvents oAeat As CyriNexClass.Aeat.ETAeat
    ''' <summary>
    ''' Each field keeps the last typed result for its book. DoWork sets them on the worker thread,
    ''' and it sets only the field for the book being queried.
    ''' </summary>
    Private oRespuestaEmitidas As CyriNexClass.Aeat.ETAeat.ConsultarFacturasEmitidasParams
    Private oRespuestaRecibidas As CyriNexClass.Aeat.ETAeat.ConsultarFacturasRecibidasParams
    Private oRespuestaCobrosEmitidas As CyriNexClass.Aeat.ETAeat.ConsultarCobrosEmitidasParams
    Private oRespuestaPagosRecibidas As CyriNexClass.Aeat.ETAeat.ConsultarPagosRecibidasParams
    Private oRespuestaCobrosMetalico As CyriNexClass.Aeat.ETAeat.ConsultarCobrosMetalicoParams
    Private oRespuestaBienesInversion As CyriNexClass.Aeat.ETAeat.ConsultarBienesInversionParams
    Private oRespuestaOpIntracom As CyriNexClass.Aeat.ETAeat.ConsultarOpIntracomParams
    Private oRespuestaOpSeguros As CyriNexClass.Aeat.ETAeat.ConsultarOpSeguroParams
    Private oRespuestaAgenciaViajes As CyriNexClass.Aeat.ETAeat.ConsultarAgenciaViajesParams
    Private oIncid As CyriNexClass.Facturas.FacturaIncid

    ''' <summary>
    ''' Ids at or above this value are synthetic. CargaResultados gives them to response rows that
    ''' have no local record, and BtOpen refuses to open any row whose id is at or above it.
    ''' </summary>
    Const K_MINID As Integer = 1000000

    ''' <summary>
    ''' The last result table for each book, assigned in RunWorkerCompleted from CargaResultados.
    ''' </summary>
    Private lstEmitidas As DataTable
    Private lstCobrosEmitidas As DataTable
    Private lstPagosRecibidas As DataTable
    Private lstRecibidas As DataTable
    Private lstBienesInversion As DataTable
    Private lstOpIntracom As DataTable
    Private lstCobrosMetalico As DataTable
    Private lstOpSeguros As DataTable
    Private lstAgenciaViajes As DataTable
    ''' <summary>
    ''' Runs the agency query off the UI thread. CmdConsultar_E_Click uses IsBusy to ignore new
    ''' clicks while a query is running.
    ''' </summary>
    Friend WithEvents oBackGroud As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Book code captured when the query starts. DoWork, RunWorkerCompleted, BtOpen and
    ''' BtRecoverCSV all read it, so they act on the book last queried even if CboConsulta has since
    ''' changed.
    ''' </summary>
    Private nOpcionAsync As Integer

    ''' <summary>
    ''' InitializeComponent must run first. Until it does, the WithEvents control fields are
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no container-owned components. It
            ' is disposed only on an explicit Dispose, not from the finalizer, where managed
            ' objects may already be finalized.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its handle and controls even if
            ' disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "Metodos"

    ' Libros que se consultan (CboConsulta, tabla 2001): prefijo, tabla y formulario del registro
    ' local, y columnas de la respuesta que se muestran.
    Private Function DefinicionLibro(nLibro As Integer) As String()
        ' Array layout: 0 is the column prefix, 1 the local table, 2 the edit form, and 3 onward
        ' the displayed columns. Index 3 is the lookup key, and when it ends in "year", index 4 is
        ' the NIF that completes the key. Codes 3 and 4 and any other value return Nothing, which
        ' CmdConsultar treats as no selection.
        Select Case nLibro
            Case 1 : Return {"ife_", "Inv_Emitida", "Inv_EmitidaEdi", "ife_eminum", "ife_facdat", "ife_recnif", "ife_recnom", "ife_factot"}
            Case 2 : Return {"ifr_", "Inv_Recibida", "Inv_RecibidaEdi", "ifr_eminum", "ifr_facdat", "ifr_eminif", "ifr_eminom", "ifr_factot"}
            Case 5 : Return {"iop_", "Inv_OpIntracom", "Inv_OpIntracomEdi", "iop_eminum", "iop_facdat", "iop_recnif", "iop_descri"}
            Case 6 : Return {"icm_", "Inv_CobroMetalico", "Inv_CobroMetalicoEdi", "icm_year", "icm_recnif", "icm_recnom", "icm_factot"}
            Case 7 : Return {"ibi_", "Inv_BienInversion", "Inv_BienInversionEdi", "ibi_eminum", "ibi_facdat", "ibi_conbie"}
            Case 8 : Return {"ios_", "Inv_OpSeguro", "Inv_OpSeguroEdi", "ios_year", "ios_recnif", "ios_recnom", "ios_factot"}
            Case 9 : Return {"iav_", "Inv_AgenciaViajes", "Inv_AgenciaViajesEdi", "iav_year", "iav_recnif", "iav_recnom", "iav_factot"}
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Creates oAeat and the worker. Assigning them to WithEvents fields attaches their Handles
    ''' methods. oAeat gets the active company and this window's handle.
    ''' </summary>
    Private Sub Com_Consultar_E_SetUp() Handles Me.E_SetUp

        oAeat = New CyriNexClass.Aeat.ETAeat(P_Data, P_App.P_EmpresaActiva, Me.Handle)
        oBackGroud = New System.ComponentModel.BackgroundWorker

        ' Element 0 is read as scc_mode and element 1 as scc_agenci, so the label is set only when
        ' at least two values come back.
        Dim lst As List(Of Object) = P_Data.M_DBSQLExecReader("select scc_mode, scc_agenci from Sys_CommCfg where scc_acy_id = @loacyid", {New SqlClient.SqlParameter("loacyid", P_App.P_EmpresaActiva)})
        If lst IsNot Nothing AndAlso lst.Count > 1 Then
            ' Choose is 1-based and returns Nothing outside its range, so the agency code is
            ' clamped to 1..5 first. For example, 0 shows AEAT and 7 shows Gipuzkoa. A mode of 1
            ' shows Real, and any other value shows Pruebas.
            LblModoEnvio.P_Text = "Modo comunicaciones: " & If(CInt(lst(0)) = 1, "Real", "Pruebas") & " - " &
                Choose(Math.Max(1, Math.Min(5, CInt(lst(1)))), "AEAT", "Navarra", "Araba", "Bizkaia", "Gipuzkoa").ToString
        End If

        ' Defaults the query to the current year and month.
        TxtEjercicio.M_SetValue(Now.Year, True)
        CboPeriodo.M_SetValue(Now.Month, True)
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

    End Sub

    ''' <summary>
    ''' Requests cancellation of a running query, then disposes oAeat and sets it to Nothing.
    ''' RunWorkerCompleted checks that Nothing to skip reporting after the form has closed.
    ''' </summary>
    Private Sub Com_Consultar_E_FormClosing() Handles Me.E_FormClosing
        If oBackGroud IsNot Nothing AndAlso oBackGroud.IsBusy Then oBackGroud.CancelAsync()
        If oAeat IsNot Nothing Then oAeat.Dispose()
        oAeat = Nothing
    End Sub

    ' Los libros anuales (cobros en metálico, bienes de inversión, seguros y agencias) no tienen periodo.
    Private Sub CboConsulta_E_ControlChange(oValue As Object) Handles CboConsulta.E_ControlChange
        ' Only books 1, 2 and 5 take a period. CmdConsultar checks this Enabled state to decide
        ' whether a period is required.
        CboPeriodo.P_Enabled = Array.IndexOf({1, 2, 5}, CboConsulta.M_GetValue) >= 0
    End Sub

    Private Sub CmdConsultar_E_Click() Handles CmdConsultar.E_Click

        If oBackGroud.IsBusy Then Return

        Dim nEjercicio As Integer
        ' Rejects an empty selection or any code without a definition before the other checks run.
        If DefinicionLibro(CboConsulta.M_GetValue) Is Nothing Then
            MessageBox.Show(Me, "Indique qué datos quiere consultar.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' The year must parse as an integer and be at least 2000, so an empty box or "1999" is
        ' rejected.
        If Not Integer.TryParse(CStr(TxtEjercicio.M_GetValue), nEjercicio) OrElse nEjercicio < 2000 Then
            MessageBox.Show(Me, "Indique el ejercicio.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' A period of 0 means none is chosen. It is an error only when the period is enabled.
        If CboPeriodo.P_Enabled AndAlso CboPeriodo.M_GetValue = 0 Then
            MessageBox.Show(Me, "Indique el periodo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Captured before the worker starts, so the work and the completion handler both see the
        ' same book.
        nOpcionAsync = CboConsulta.M_GetValue
        XmlResponse = String.Empty
        ' Clears the old results and disables every export button, so none of them acts on stale
        ' data while the query runs.
        GrdResultados.DataSource = Nothing
        For Each bt As ToolStripButton In {BtOpen, BtExcel, BtCsv, BtXml, BtRecoverCSV}
            bt.Enabled = False
        Next
        CmdConsultar.P_Enabled = False
        Thermo.Visible = True
        txt_Mensaje.Text = String.Empty
        txt_Mensaje.Visible = True

        ' Arguments are passed as an Integer array: company, year, period. The period is passed
        ' even for annual books, and DoWork ignores it for codes 6 to 9.
        oBackGroud.RunWorkerAsync(New Integer() {P_App.P_EmpresaActiva, nEjercicio, CboPeriodo.M_GetValue})

    End Sub

    Private Sub oBackGroud_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles oBackGroud.DoWork
        ' Runs on the worker thread. Any exception raised by oAeat reaches RunWorkerCompleted as
        ' e.Error.
        Dim aArgs() As Integer = CType(e.Argument, Integer())
        Dim acy As Integer = aArgs(0)
        Dim nEjercicio As Integer = aArgs(1)
        ' CByte throws for values above 255. Months from CboPeriodo fit.
        Dim nPeriodo As Byte = CByte(aArgs(2))
        ' The typed result is stored both in its field and in e.Result, which is handed to
        ' RunWorkerCompleted. A code with no matching case leaves e.Result as Nothing.
        Select Case nOpcionAsync
            Case 1 : oRespuestaEmitidas = oAeat.M_ConsultaFacturasEmitidas(acy, nEjercicio, nPeriodo) : e.Result = oRespuestaEmitidas
            Case 2 : oRespuestaRecibidas = oAeat.M_ConsultaFacturasRecibidas(acy, nEjercicio, nPeriodo) : e.Result = oRespuestaRecibidas
            Case 5 : oRespuestaOpIntracom = oAeat.M_ConsultaOpIntracom(acy, nEjercicio, nPeriodo) : e.Result = oRespuestaOpIntracom
            ' The annual books are queried by year only.
            Case 6 : oRespuestaCobrosMetalico = oAeat.M_ConsultaCobrosMetalico(acy, nEjercicio) : e.Result = oRespuestaCobrosMetalico
            Case 7 : oRespuestaBienesInversion = oAeat.M_ConsultaBienesInversion(acy, nEjercicio) : e.Result = oRespuestaBienesInversion
            Case 8 : oRespuestaOpSeguros = oAeat.M_ConsultaOpSeguro(acy, nEjercicio) : e.Result = oRespuestaOpSeguros
            Case 9 : oRespuestaAgenciaViajes = oAeat.M_ConsultaAgenciaViajes(acy, nEjercicio) : e.Result = oRespuestaAgenciaViajes
        End Select
    End Sub

    ''' <summary>
    ''' oAeat can raise this event from the worker thread during a query, so the call is re-posted
    ''' to the UI thread with BeginInvoke, which does not block the worker. Information messages go
    ''' to the status label, and every other type opens a warning box.
    ''' </summary>
    Private Sub oAeat_E_Message(cMessage As String, MessageType As EventLogEntryType) Handles oAeat.E_Message
        If Me.InvokeRequired Then
            Me.BeginInvoke(Sub() oAeat_E_Message(cMessage, MessageType))
            Return
        End If
        If MessageType = EventLogEntryType.Information Then
            txt_Mensaje.Text = cMessage
        Else
            MessageBox.Show(Me, cMessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. The progress display is reset and the button re-enabled before any
    ''' early return, so every path leaves the form usable again.
    ''' </summary>
    Private Sub oBackGroud_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles oBackGroud.RunWorkerCompleted

        Thermo.Visible = False
        txt_Mensaje.Visible = False
        CmdConsultar.P_Enabled = True
        If oAeat Is Nothing Then Return

        ' An exception thrown in DoWork arrives here and ends processing with an error box.
        If e.Error IsNot Nothing Then
            MessageBox.Show(Me, e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' The book-specific result is cast to ConsultarParams to read the shared members
        ' XmlResponse, errCode and errDescription.
        Dim oParams As CyriNexClass.Aeat.ETAeat.ConsultarParams = CType(e.Result, CyriNexClass.Aeat.ETAeat.ConsultarParams)
        If oParams Is Nothing Then Return

        XmlResponse = oParams.XmlResponse
        BtXml.Enabled = Not String.IsNullOrEmpty(XmlResponse)

        ' The grid is built even when errCode reports an error, so any records returned are still
        ' shown.
        Dim dt As DataTable = CargaResultados(nOpcionAsync, oParams)
        Select Case nOpcionAsync
            Case 1 : lstEmitidas = dt
            Case 2 : lstRecibidas = dt
            Case 5 : lstOpIntracom = dt
            Case 6 : lstCobrosMetalico = dt
            Case 7 : lstBienesInversion = dt
            Case 8 : lstOpSeguros = dt
            Case 9 : lstAgenciaViajes = dt
        End Select
        ConfiguraGrid(dt)

        ' An empty errCode or "0" means no error. The "no data" message appears only when there is
        ' no error and the table is empty.
        If Not String.IsNullOrEmpty(oParams.errCode) AndAlso oParams.errCode <> "0" Then
            MessageBox.Show(Me, (oParams.errCode & " " & oParams.errDescription).Trim, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf dt.Rows.Count = 0 Then
            MessageBox.Show(Me, "La agencia no tiene datos informados para la consulta.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Una fila por registro de la respuesta, con el id de su registro local (o K_MINID y el orden
    ''' si no hay ninguno) y el estado, el CSV y la fecha de presentación que da la agencia.
    ''' </summary>
    Private Function CargaResultados(nLibro As Integer, oParams As CyriNexClass.Aeat.ETAeat.ConsultarParams) As DataTable

        ' Every column after index 2 of the definition is displayed, and the five agency columns
        ' are added after them.
        Dim aDef() As String = DefinicionLibro(nLibro)
        Dim dt As New DataTable("TMP_CONSULTA")
        dt.Columns.Add("id", GetType(Integer))
        ' The record list is taken by reflection from the first property of the result whose name
        ' starts with "lst".
        Dim oLista As IEnumerable = CType(oParams.GetType.GetProperties.First(Function(p) p.Name.StartsWith("lst")).GetValue(oParams, Nothing), IEnumerable)
        ' Skip(3) drops the prefix, table and form entries. For book 7 this gives ibi_eminum,
        ' ibi_facdat and ibi_conbie plus the five agency columns, so eight columns follow id.
        Dim aCampos As New List(Of String)(aDef.Skip(3))
        aCampos.AddRange({"aeatEstado", "aeatCSV", "aeatFechaPresentacion", "aeatFechaUltimaModificacion", "aeatErrorDescripcion"})
        ' With no list, every column is typed String and an empty table is returned, so the grid
        ' still shows its headers.
        If oLista Is Nothing Then
            For Each cCampo As String In aCampos
                dt.Columns.Add(cCampo, GetType(String))
            Next
            Return dt
        End If

        Dim nOrden As Integer
        For Each o As Object In oLista
            Dim rType As System.Type = o.GetType
            ' A column count of 1 means only id exists yet, so the column types come from the
            ' first record's properties. Every record must expose a property with each column
            ' name.
            If dt.Columns.Count = 1 Then
                For Each cCampo As String In aCampos
                    dt.Columns.Add(cCampo, rType.GetProperty(cCampo).PropertyType)
                Next
            End If
            Dim row As DataRow = dt.NewRow
            For Each cCampo As String In aCampos
                ' A property value of Nothing is stored as DBNull.Value.
                row(cCampo) = If(rType.GetProperty(cCampo).GetValue(o, Nothing), DBNull.Value)
            Next

            ' El registro local: por número (facturas) o por ejercicio y NIF (libros anuales).
            nOrden += 1
            ' Table and column names come only from DefinicionLibro, and the values go in as
            ' parameters. Book 1 gives "select ife_id from Inv_Emitida where ife_acy_id = @loacyid
            ' and ife_eminum = @loclave".
            Dim cSql As String = "select " & aDef(0) & "id from " & aDef(1) & " where " & aDef(0) & "acy_id = @loacyid and " & aDef(3) & " = @loclave"
            Dim aPar As New List(Of SqlClient.SqlParameter) From {New SqlClient.SqlParameter("loacyid", P_App.P_EmpresaActiva), New SqlClient.SqlParameter("loclave", row(aDef(3)))}
            ' Annual books key on year and NIF. Book 6 adds "and icm_recnif = @lonif".
            If aDef(3).EndsWith("year") Then
                cSql &= " and " & aDef(4) & " = @lonif"
                aPar.Add(New SqlClient.SqlParameter("lonif", row(aDef(4))))
            End If
            Dim lst As List(Of Object) = P_Data.M_DBSQLExecReader(cSql, aPar.ToArray)
            ' Uses the first id returned. If nothing matches, the second record, for example, gets
            ' 1000002.
            row("id") = If(lst IsNot Nothing AndAlso lst.Count > 0, CInt(lst(0)), K_MINID + nOrden)
            dt.Rows.Add(row)
        Next
        Return dt

    End Function

    ''' <summary>
    ''' Rebuilds the grid's columns from the table, then binds the table and colours the rows.
    ''' aTitulos is keyed by column name with its 4-character prefix removed.
    ''' </summary>
    Private Sub ConfiguraGrid(dt As DataTable)
        Dim csRed As C1.Win.C1FlexGrid.CellStyle
        Dim aTitulos As New Dictionary(Of String, String) From {
            {"eminum", "Número"}, {"facdat", "Fecha"}, {"recnif", "NIF"}, {"recnom", "Nombre"}, {"eminif", "NIF emisor"}, {"eminom", "Nombre emisor"},
            {"factot", "Importe"}, {"year", "Ejercicio"}, {"descri", "Descripción"}, {"conbie", "Bien"}, {"aeatEstado", "Estado"}, {"aeatCSV", "CSV"},
            {"aeatFechaPresentacion", "Fecha present."}, {"aeatFechaUltimaModificacion", "Fecha últ. modif."}, {"aeatErrorDescripcion", "Error"}}

        With Me.GrdResultados
            ' BeginInit and EndInit wrap the whole rebuild so the grid is not redrawn column by
            ' column.
            .BeginInit()
            .DataSource = Nothing
            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
            .AutoGenerateColumns = False
            ' Removes the previous book's columns and leaves only the fixed header row.
            .Cols.Count = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.SingleColumn
            .AllowFiltering = True
            For Each oCol As DataColumn In dt.Columns
                With .Cols.Add
                    .Name = oCol.ColumnName
                    .DataType = oCol.DataType
                    Dim cTitulo As String = oCol.ColumnName
                    ' Strips prefixes such as "ife_", so "ife_facdat" looks up "facdat" and gets
                    ' "Fecha". Agency columns keep their full name, and "id" is too short to strip
                    ' and is hidden.
                    If Not cTitulo.StartsWith("aeat") AndAlso cTitulo.Length > 4 Then cTitulo = cTitulo.Substring(4)
                    .Caption = If(aTitulos.ContainsKey(cTitulo), aTitulos(cTitulo), cTitulo)
                    .Visible = oCol.ColumnName <> "id"
                    ' Decimal columns are shown with two decimals. String columns are 160 wide,
                    ' and all others 100.
                    If oCol.DataType Is GetType(Decimal) Then .Format = "N2"
                    .WidthDisplay = If(oCol.DataType Is GetType(String), 160, 100)
                End With
            Next
            ' AutoGenerateColumns was turned off above, so binding uses the columns defined here.
            .SetDataBinding(dt, "", True)
            ' StyleInc copies Normal with red text. Colorea gives it to rows that carry an agency
            ' error.
            csRed = .Styles.Add("StyleInc", .Styles("Normal"))
            csRed.ForeColor = Drawing.Color.Red
            .EndInit()
        End With
        Colorea()

        ' BtXml is left out because RunWorkerCompleted enables it from the response text, not from
        ' the row count.
        For Each bt As ToolStripButton In {BtOpen, BtExcel, BtCsv, BtRecoverCSV}
            bt.Enabled = dt.Rows.Count > 0
        Next

    End Sub

    ''' <summary>
    ''' Sorting reorders the rows, so each row's style is worked out again afterwards.
    ''' </summary>
    Private Sub GrdResultados_AfterSort(sender As Object, e As C1.Win.C1FlexGrid.SortColEventArgs) Handles GrdResultados.AfterSort
        Colorea()
    End Sub

    ' Los registros que la agencia da con error se muestran en rojo.
    Private Sub Colorea()
        With Me.GrdResultados
            ' IndexOf returns -1 when that column is not in the grid, and nothing is coloured
            ' then.
            Dim fldErrorDesc As Integer = .Cols.IndexOf("aeatErrorDescripcion")
            If fldErrorDesc < 0 Then Return
            For Each row As C1.Win.C1FlexGrid.Row In .Rows
                ' SafeIndex 0 is the fixed header row, which is left unstyled.
                If row.SafeIndex > 0 Then
                    ' An error text that is DBNull, empty or only trailing spaces counts as no
                    ' error.
                    If IsDBNull(row.Item(fldErrorDesc)) OrElse String.IsNullOrEmpty(CStr(row.Item(fldErrorDesc)).TrimEnd) Then
                        row.Style = .Styles("Normal")
                    Else
                        row.Style = .Styles("StyleInc")
                    End If
                End If
            Next
        End With
    End Sub

    Private Sub BtOpen_Click(sender As Object, e As EventArgs) Handles BtOpen.Click
        ' A RowSel below 1 means the header or no row is selected.
        If GrdResultados.RowSel < 1 Then Return
        ' Each grid row is bound to a DataRowView of the result table, so its id column gives the
        ' local record.
        Dim nId As Integer = CInt(CType(GrdResultados.Rows(GrdResultados.RowSel).DataSource, DataRowView).Item("id"))
        If nId >= K_MINID Then
            MessageBox.Show(Me, "El registro no existe en la empresa activa.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' Opens the edit form (index 2 of the definition) for the book last queried, passing the
        ' local id.
        Me.P_App.M_App_DoForm(DefinicionLibro(nOpcionAsync)(2), "", nId)
    End Sub

    Private Sub GrdResultados_DoubleClick(sender As Object, e As EventArgs) Handles GrdResultados.DoubleClick
        ' Goes through BtOpen only when it is enabled, which is when the grid has rows.
        If BtOpen.Enabled Then BtOpen.PerformClick()
    End Sub

    Private Sub BtExcel_Click(sender As Object, e As EventArgs) Handles BtExcel.Click
        Dim o As New TormeLio.ET_ControlsFunctions
        o.M_ExportGrdToExcel(Me.GrdResultados, Me.P_App.P_ExcelSaveMode, "")
    End Sub

    Private Sub BtCsv_Click(sender As Object, e As EventArgs) Handles BtCsv.Click
        Dim op As New SaveFileDialog
        op.DefaultExt = "txt"
        op.Filter = "TXT (*.txt)|*.txt"
        If op.ShowDialog() = DialogResult.OK Then
            Try
                ' The first separator character splits columns and the second splits rows. It must
                ' be set before SaveGrid. The file is written as displayed, in the system default
                ' encoding.
                Me.GrdResultados.ClipSeparators = ";" + Chr(13)
                Me.GrdResultados.SaveGrid(op.FileName, C1.Win.C1FlexGrid.FileFormatEnum.TextCustom, C1.Win.C1FlexGrid.FileFlags.AsDisplayed, System.Text.Encoding.Default)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        op = Nothing
    End Sub

    Private Sub BtXml_Click(sender As Object, e As EventArgs) Handles BtXml.Click
        Dim op As New SaveFileDialog
        op.DefaultExt = "xml"
        op.Filter = "XML (*.xml)|*.xml"
        If op.ShowDialog() = DialogResult.OK Then
            Try
                ' La respuesta se serializa en UTF-16 y así lo declara su cabecera.
                IO.File.WriteAllText(op.FileName, XmlResponse, System.Text.Encoding.Unicode)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        op = Nothing
    End Sub

    ' Recuperar CSV: los envíos del libro sin CSV, con la consulta (P_EspecialParametes(0)).
    Private Sub BtRecoverCSV_Click(sender As Object, e As EventArgs) Handles BtRecoverCSV.Click
        ' The grid's DataTable is placed in the shared list before the form is called. The book
        ' code is passed both as a number and as text.
        _WinMain.P_EspecialParametes.Add(GrdResultados.DataSource)
        Me.P_App.M_App_DoForm("Com_RecuperarCSV", "", nOpcionAsync, nOpcionAsync.ToString)
    End Sub

#End Region

End Class
