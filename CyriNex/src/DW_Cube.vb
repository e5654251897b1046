' Shows a pivot cube of invoice data in the DynamiCube ActiveX control, with the layout chosen by
' P_CubeId. On load the form reads its caption from DW_OPTIONS and connects the control to the
' configured SQL Server. It then raises E_CubeGetSQL to build P_CubeSQL through DW_SQL and
' E_CubeLoadFields to lay out fields, snapshots number formats, and raises E_ReorderDataFields and
' E_SetUp; the first three of these are handled in this same class. When the control finishes a
' query, buttons are enabled to match the row count, captions are relabelled and an optional saved
' layout from DW_CubeCfg is applied. Toolbar handlers print, export to Excel or pipe-separated
' text, resize and expand headings, and a right-click menu sets rank order; SaveSettings and
' LoadSettings turn the field layout into and out of a tag-delimited string.
Imports QuaneDex
Imports DataDynamics.DynamiCube.Interop

Public Class DW_Cube : Inherits ET_F_BaseClass
    ''' <summary>
    ''' SQL text given to the control's DCRecordSource on load; it is filled by the E_CubeGetSQL
    ''' handler and shown by the SQL button.
    ''' </summary>
    Private _CubeSQL As String
    ''' <summary>
    ''' Cube kind taken from P_DBId on load; it selects the field layout, the reorder rule and the
    ''' SQL, and is passed to the save and load layout dialogs.
    ''' </summary>
    Private _CubeId As Integer
    ''' <summary>
    ''' Id of the DW_CubeCfg row most recently applied by LoadSettings.
    ''' </summary>
    Private _CubeCfg As Integer
    ''' <summary>
    ''' Data-field number formats indexed like DataFields and captured in DW_Cube_Load before any
    ''' design change; LoadFormats restores them. It is redimensioned there to DataFields.Count + 1
    ''' slots.
    ''' </summary>
    Private _NumberFormats(1) As String
    ''' <summary>
    ''' Passed unchanged to DW_SQL.CubeGetSQL when the SQL is built.
    ''' </summary>
    Private _MedidasAccesibles As String = "111111"

    Private Sub DW_Cube_AutoValidateChanged(sender As Object, e As EventArgs) Handles Me.AutoValidateChanged

    End Sub

    ''' <summary>
    ''' Handler for E_CubeLoadFields, raised in DW_Cube_Load after DCRecordSource is set and while
    ''' AutoDataRefresh is still False. Each case adds fields whose names must match columns of the
    ''' SQL that CubeGetSQL built for the same P_CubeId; an id with no case adds no fields. The
    ''' OrientationConstants value places each field on rows, columns, details or data.
    ''' </summary>
    Private Sub F_Cubos_E_CubeLoadFields() Handles Me.E_CubeLoadFields
        With Me.AxDCube1.Fields
            Select Case P_CubeId
                Case 1 'Facturas Emitidas
                    .Add("ife_recnif", "Nif receptor", OrientationConstants.ddCubeRowField)
                    .Add("ope_year", "Ejercicio", OrientationConstants.ddCubeColumnField)
                    With .Add("ope_month", "Mes", OrientationConstants.ddCubeColumnField)
                        .DataType = 2
                    End With
                    .Add("ife_eminum", "Nº factura", OrientationConstants.ddCubeDetailField)
                    .Add("ope_tri", "Trimestre", OrientationConstants.ddCubeDetailField)
                    .Add("stf_text", "Tipo factura", OrientationConstants.ddCubeDetailField)
                    .Add("sto_text", "Clave factura", OrientationConstants.ddCubeDetailField)
                    .Add("ife_recnom", "Nombre receptor", OrientationConstants.ddCubeDetailField)
                    .Add("pais_rec", "Páis receptor", OrientationConstants.ddCubeDetailField)
                    .Add("ife_facdat", "Fª Factura", OrientationConstants.ddCubeDetailField)
                    .Add("ife_facope", "Fª Operación", OrientationConstants.ddCubeDetailField)
                    ' The two status detail fields are added only when the fourth parameter is
                    ' "1", the same parameter that F_Cubos_E_CubeGetSQL hands to CubeGetSQL as
                    ' sExt.
                    If P_Parameters(3).Equals("1") Then
                        .Add("estadoAEAT", "Estado AEAT", OrientationConstants.ddCubeDetailField)
                        .Add("tipomensaje", "Tipo Mensaje", OrientationConstants.ddCubeDetailField)
                    End If
                    ' Data fields get a thousands-grouped format; DW_Cube_Load copies these
                    ' formats into _NumberFormats after this handler returns.
                    With .Add("cuantos", "Nº fras", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0"
                    End With
                    With .Add("ife_factot", "Total", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0.00"
                    End With
                ' Same dimensions as case 1 plus the stt_text, stq_text, ifv_sujeta and ifv_exenta
                ' details; the last two are relabelled No or Si after each query.
                Case 2 'Facturas Emitidas con impuestos
                    .Add("ife_recnif", "Nif receptor", OrientationConstants.ddCubeRowField)
                    .Add("ope_year", "Ejercicio", OrientationConstants.ddCubeColumnField)
                    With .Add("ope_month", "Mes", OrientationConstants.ddCubeColumnField)
                        .DataType = 2
                    End With
                    .Add("ife_eminum", "Nº factura", OrientationConstants.ddCubeDetailField)
                    .Add("ope_tri", "Trimestre", OrientationConstants.ddCubeDetailField)
                    .Add("stf_text", "Tipo factura", OrientationConstants.ddCubeDetailField)
                    .Add("sto_text", "Clave factura", OrientationConstants.ddCubeDetailField)
                    .Add("ife_recnom", "Nombre receptor", OrientationConstants.ddCubeDetailField)
                    .Add("pais_rec", "Páis receptor", OrientationConstants.ddCubeDetailField)
                    .Add("stt_text", "% IVA", OrientationConstants.ddCubeDetailField)
                    .Add("stq_text", "% Eq. IVA", OrientationConstants.ddCubeDetailField)
                    .Add("ifv_sujeta", "Suj", OrientationConstants.ddCubeDetailField)
                    .Add("ifv_exenta", "Exe", OrientationConstants.ddCubeDetailField)
                    .Add("ife_facdat", "Fª Factura", OrientationConstants.ddCubeDetailField)
                    .Add("ife_facope", "Fª Operación", OrientationConstants.ddCubeDetailField)
                    If P_Parameters(3).Equals("1") Then
                        .Add("estadoAEAT", "Estado AEAT", OrientationConstants.ddCubeDetailField)
                        .Add("tipomensaje", "Tipo Mensaje", OrientationConstants.ddCubeDetailField)
                    End If
                    With .Add("ifv_base", "Base", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0.00"
                    End With
                    With .Add("ifv_cuota", "Cuota", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0.00"
                    End With
                    With .Add("ifv_reccuo", "Eq. Cuota", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0.00"
                    End With
                ' Received-invoice cases use the ifr_ and irv_ columns; ifr_period items get
                ' captions from M_GetSysTab2 once the query completes.
                Case 3 'Facturas Recibidas
                    .Add("ifr_eminif", "Nif emisor", OrientationConstants.ddCubeRowField)
                    .Add("ope_year", "Ejercicio", OrientationConstants.ddCubeColumnField)
                    With .Add("ope_month", "Mes", OrientationConstants.ddCubeColumnField)
                        .DataType = 2
                    End With
                    .Add("ifr_eminum", "Nº factura", OrientationConstants.ddCubeDetailField)
                    .Add("ope_tri", "Trimestre", OrientationConstants.ddCubeDetailField)
                    .Add("stc_text", "Tipo factura", OrientationConstants.ddCubeDetailField)
                    .Add("stp_text", "Clave factura", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_eminom", "Nombre emisor", OrientationConstants.ddCubeDetailField)
                    .Add("pais_emi", "Páis emisor", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_period", "Periodo", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_facdat", "Fª Registro", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_facope", "Fª Op. pvd", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_facdex", "Fª Ex. pvd", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_refext", "Nº Ref. Ext", OrientationConstants.ddCubeDetailField)
                    If P_Parameters(3).Equals("1") Then
                        .Add("estadoAEAT", "Estado AEAT", OrientationConstants.ddCubeDetailField)
                        .Add("tipomensaje", "Tipo Mensaje", OrientationConstants.ddCubeDetailField)
                    End If
                    With .Add("cuantos", "Nº fras", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0"
                    End With
                    With .Add("ifr_factot", "Total", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0.00"
                    End With
                    With .Add("ifr_faccuo", "Cuota Ded.", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0.00"
                    End With
                Case 4 'Facturas Recibidas con impuestos
                    .Add("ifr_eminif", "Nif emisor", OrientationConstants.ddCubeRowField)
                    .Add("ope_year", "Ejercicio", OrientationConstants.ddCubeColumnField)
                    With .Add("ope_month", "Mes", OrientationConstants.ddCubeColumnField)
                        .DataType = 2
                    End With
                    .Add("ifr_eminum", "Nº factura", OrientationConstants.ddCubeDetailField)
                    .Add("ope_tri", "Trimestre", OrientationConstants.ddCubeDetailField)
                    .Add("stc_text", "Tipo factura", OrientationConstants.ddCubeDetailField)
                    .Add("stp_text", "Clave factura", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_eminom", "Nombre emisor", OrientationConstants.ddCubeDetailField)
                    .Add("pais_emi", "Páis emisor", OrientationConstants.ddCubeDetailField)
                    .Add("stt_text", "% IVA", OrientationConstants.ddCubeDetailField)
                    .Add("stq_text", "% Eq. IVA", OrientationConstants.ddCubeDetailField)
                    .Add("irv_invsuj", "Inv", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_period", "Periodo", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_facdat", "Fª Registro", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_facope", "Fª Op. pvd", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_facdex", "Fª Ex. pvd", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_refext", "Nº Ref. Ext", OrientationConstants.ddCubeDetailField)
                    If P_Parameters(3).Equals("1") Then
                        .Add("estadoAEAT", "Estado AEAT", OrientationConstants.ddCubeDetailField)
                        .Add("tipomensaje", "Tipo Mensaje", OrientationConstants.ddCubeDetailField)
                    End If
                    With .Add("irv_base", "Base", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0.00"
                    End With
                    With .Add("irv_cuota", "Cuota", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0.00"
                    End With
                    With .Add("irv_reccuo", "Eq. Cuota", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0.00"
                    End With
                ' Cases 100 and 101 put both status fields on rows, with year and month across and
                ' cuantos as the only data field, and they ignore the fourth parameter.
                Case 100 'Facturas emitidas a AEAT 
                    .Add("estado", "Estado", OrientationConstants.ddCubeRowField)
                    .Add("estadoAEAT", "Estado AEAT", OrientationConstants.ddCubeRowField)
                    .Add("ope_year", "Ejercicio", OrientationConstants.ddCubeColumnField)
                    With .Add("ope_month", "Mes", OrientationConstants.ddCubeColumnField)
                        .DataType = 2
                    End With
                    .Add("ife_recnif", "Nif receptor", OrientationConstants.ddCubeDetailField)
                    .Add("ife_eminum", "Nº factura", OrientationConstants.ddCubeDetailField)
                    .Add("ope_tri", "Trimestre", OrientationConstants.ddCubeDetailField)
                    .Add("stf_text", "Tipo factura", OrientationConstants.ddCubeDetailField)
                    .Add("sto_text", "Clave factura", OrientationConstants.ddCubeDetailField)
                    .Add("ife_recnom", "Nombre receptor", OrientationConstants.ddCubeDetailField)
                    .Add("pais_rec", "Páis receptor", OrientationConstants.ddCubeDetailField)
                    .Add("scm_csv", "Csv", OrientationConstants.ddCubeDetailField)
                    .Add("ife_facdat", "Fª Factura", OrientationConstants.ddCubeDetailField)
                    .Add("ife_facope", "Fª Operación", OrientationConstants.ddCubeDetailField)
                    With .Add("cuantos", "Cuantos", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0"
                    End With
                Case 101 'Facturas recibidas de AEAT
                    .Add("estado", "Estado", OrientationConstants.ddCubeRowField)
                    .Add("estadoAEAT", "Estado AEAT", OrientationConstants.ddCubeRowField)
                    .Add("ope_year", "Ejercicio", OrientationConstants.ddCubeColumnField)
                    With .Add("ope_month", "Mes", OrientationConstants.ddCubeColumnField)
                        .DataType = 2
                    End With
                    .Add("ifr_eminif", "Nif emisor", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_eminum", "Nº factura", OrientationConstants.ddCubeDetailField)
                    .Add("ope_tri", "Trimestre", OrientationConstants.ddCubeDetailField)
                    .Add("stc_text", "Tipo factura", OrientationConstants.ddCubeDetailField)
                    .Add("stp_text", "Clave factura", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_eminom", "Nombre emisor", OrientationConstants.ddCubeDetailField)
                    .Add("pais_emi", "Páis emisor", OrientationConstants.ddCubeDetailField)
                    .Add("scm_csv", "Csv", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_facdat", "Fª Registro", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_facope", "Fª Op. pvd", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_facdex", "Fª Ex. pvd", OrientationConstants.ddCubeDetailField)
                    .Add("ifr_refext", "Nº Ref. Ext", OrientationConstants.ddCubeDetailField)
                    With .Add("cuantos", "Cuantos", OrientationConstants.ddCubeDataField)
                        .NumberFormat = "###,###,###,##0"
                    End With
            End Select
            ' Footers are hidden on every detail and row field after the layout is built;
            ' chk_Totales can later turn row and column footers back on.
            For Each oFld As DataDynamics.DynamiCube.Interop.Field In Me.AxDCube1.Fields
                If oFld.Orientation = OrientationConstants.ddCubeDetailField OrElse
                     oFld.Orientation = OrientationConstants.ddCubeRowField Then
                    oFld.GroupFooterVisible = False
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Read by the field-layout, SQL and reorder handlers; DW_Cube_Load sets the backing field
    ''' directly from P_DBId.
    ''' </summary>
    Public Property P_CubeId() As Integer
        Get
            Return Me._CubeId
        End Get
        Set(ByVal value As Integer)
            Me._CubeId = value
        End Set
    End Property

    ''' <summary>
    ''' Set by LoadSettings, which also uses it to select the DW_CubeCfg row.
    ''' </summary>
    Public Property P_CubeCfg() As Integer
        Get
            Return Me._CubeCfg
        End Get
        Set(ByVal value As Integer)
            Me._CubeCfg = value
        End Set
    End Property

    ''' <summary>
    ''' Cleared in DW_Cube_Load before E_CubeGetSQL is raised; if it is still empty after the event,
    ''' loading stops.
    ''' </summary>
    Public Property P_CubeSQL() As String
        Get
            Return Me._CubeSQL
        End Get
        Set(ByVal value As String)
            Me._CubeSQL = value
        End Set
    End Property

    ''' <summary>
    ''' DW_Cube_Load raises E_CubeGetSQL, E_CubeLoadFields, E_ReorderDataFields and E_SetUp in that
    ''' order. E_CubeQueryCompleted follows the control's QueryCompleted, and E_WndActivated follows
    ''' each form activation.
    ''' </summary>
    Public Event E_CubeGetSQL()
    Public Event E_CubeLoadFields()
    Public Event E_CubeQueryCompleted()
    Public Event E_ReorderDataFields()
    Public Event E_SetUp()
    Public Event E_WndActivated(ByVal nWindowState As Integer)

    ''' <summary>
    ''' Widens every row field by 10 on each click, with no upper limit.
    ''' </summary>
    Private Sub bt_AmuentarDimensiones_Click(sender As Object, e As EventArgs) Handles bt_AumentarDimensiones.Click
        Dim i As Integer
        Dim nWidth As Integer
        With Me.AxDCube1
            For i = 0 To .RowFields.Count - 1
                nWidth = .RowFields(i).Width
                nWidth += 10
                .RowFields(i).Width = nWidth
            Next
        End With
    End Sub

    ''' <summary>
    ''' Narrows each row field by 10 only while it is wider than 30. A width of 45 becomes 35, then
    ''' 25, and further clicks leave it at 25.
    ''' </summary>
    Private Sub bt_ReducirDimensiones_Click(sender As Object, e As EventArgs) Handles bt_ReducirDimensiones.Click
        Dim i As Integer
        Dim nWidth As Integer
        With Me.AxDCube1
            For i = 0 To .RowFields.Count - 1
                nWidth = .RowFields(i).Width
                If nWidth > 30 Then nWidth = nWidth - 10
                .RowFields(i).Width = nWidth
            Next
        End With
    End Sub

    ''' <summary>
    ''' Applies the checkbox state to the group footers of every row and column field, overriding
    ''' the hidden footers set when the fields were loaded.
    ''' </summary>
    Private Sub chk_Totales_Click(sender As Object, e As EventArgs) Handles chk_Totales.Click
        Dim i As Integer
        Dim lValue As Boolean = Me.chk_Totales.Checked
        With Me.AxDCube1
            For i = 0 To .RowFields.Count - 1
                .RowFields(i).GroupFooterVisible = lValue
            Next
            For i = 0 To .ColFields.Count - 1
                .ColFields(i).GroupFooterVisible = lValue
            Next
        End With
    End Sub

    ''' <summary>
    ''' Both buttons delegate to ShowDetails, which covers all row and column fields.
    ''' </summary>
    Private Sub bt_Collapse_Click(sender As Object, e As EventArgs) Handles bt_Collapse.Click
        Call Me.ShowDetails(False)
    End Sub

    Private Sub bt_Expand_Click(sender As Object, e As EventArgs) Handles bt_Expand.Click
        Call Me.ShowDetails(True)
    End Sub

    ''' <summary>
    ''' Opens the chart form unless the selection is a single cell, meaning start and end match for
    ''' both column and row.
    ''' </summary>
    Private Sub bt_Graph_Click(sender As Object, e As EventArgs) Handles bt_Graph.Click
        If Me.AxDCube1.SelStartCol = Me.AxDCube1.SelEndCol Then
            If Me.AxDCube1.SelStartRow = Me.AxDCube1.SelEndRow Then
                Exit Sub
            End If
        End If
        Me.P_App.M_App_DoForm("DW_Chart", "", 0, "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Shows the SQL built for this cube in a modal form, passing P_CubeSQL as the fourth argument.
    ''' </summary>
    Private Sub bt_SQL_Click(sender As Object, e As EventArgs) Handles bt_SQL.Click
        Me.P_App.M_App_DoModalForm("DW_ShowSQL", "", 0, Me.P_CubeSQL, "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' After the modal settings form closes, LoadFormats restores each data field's format or sets
    ''' a percent format, and the reorder handler reapplies this cube's fixed positions.
    ''' </summary>
    Private Sub bt_Design_Click(sender As Object, e As EventArgs) Handles bt_Design.Click
        Call Me.P_App.M_App_DoModalForm("DW_CubeSettings", "", 0, "", "", "", "", "", "", "", "", "", "")
        Call Me.LoadFormats()
        RaiseEvent E_ReorderDataFields()
    End Sub

    ''' <summary>
    ''' The header is the trimmed title, a space, and the subtitle with trailing blanks removed. For
    ''' example, title " Sales " and subtitle "North  " give "Sales North".
    ''' </summary>
    Private Sub bt_Print_Click(sender As Object, e As EventArgs) Handles bt_Print.Click
        Dim sHead As String

        sHead = Trim(Me.txt_Title.Text)
        If Me.txt_SubTitle.Text <> "" Then
            sHead = sHead & " " & Me.txt_SubTitle.Text.TrimEnd
        End If
        Me.AxDCube1.HeaderCaption = sHead

        Me.AxDCube1.PrintPreview()
    End Sub

    ''' <summary>
    ''' The suggested name is the title with the subtitle in parentheses, passed through
    ''' CubeGetFileName. A cancelled dialog leaves sFileName empty and nothing is exported.
    ''' </summary>
    Private Sub bt_Excel_Click(sender As Object, e As EventArgs) Handles bt_Excel.Click
        Dim sFileName As String
        Dim oSQL As New DW_SQL
        Dim sTitle As String

        Dim oSFD As SaveFileDialog

        sTitle = Me.txt_Title.Text.Trim
        If Me.txt_SubTitle.Text.Trim <> "" Then
            sTitle = sTitle & " (" & Me.txt_SubTitle.Text.Trim & ")"
        End If
        sTitle = oSQL.CubeGetFileName(sTitle)


        sFileName = String.Empty

        oSFD = New SaveFileDialog
        oSFD.Filter = "Archivos Excel (*.xls)|*.xls"
        oSFD.FileName = sTitle
        If oSFD.ShowDialog = DialogResult.OK Then
            sFileName = oSFD.FileName
        End If
        oSFD = Nothing
        If Not String.IsNullOrEmpty(sFileName) Then
            Me.P_App.M_BarMessage("Exportando datos ...")

            Try
                ' If the export throws, message 104 is shown, the status bar is cleared and the
                ' method returns before trying to open the file.
                Me.AxDCube1.ExportToExcel(sFileName, True, True, True, False)
            Catch ex As Exception
                Pregunta(104, {ex.Message}, Me.P_App.P_ETLanguage)
                Me.P_App.M_BarMessage(String.Empty)
                Exit Sub
            End Try
            Try
                ' Opens the written file with its associated program; if that fails, only message
                ' 105 is shown and the exported file stays on disk.
                System.Diagnostics.Process.Start(sFileName)
            Catch ex As Exception
                Pregunta(105, {ex.Message}, Me.P_App.P_ETLanguage)
            End Try

            Me.P_App.M_BarMessage(String.Empty)
        End If
    End Sub
    ''' <summary>
    ''' Writes the displayed pivot as pipe-separated lines. Each row gives the DataItem captions of
    ''' heading levels 1 to GetRowDepth, then DataValue across the columns; headings A and B with
    ''' values 10 and 20 give "A|B|10|20". Rows are walked with GetNextRow and columns with
    ''' GetNextCol, not by plain index.
    ''' </summary>
    Private Sub bt_Txt_Click(sender As Object, e As EventArgs) Handles bt_Txt.Click
        Dim sFileName As String
        Dim oSQL As New DW_SQL
        Dim sTitle As String
        Dim oSFD As SaveFileDialog
        Dim nI, nJ As Integer
        Dim lTtlRows As Boolean
        Dim sData As String
        Dim sContents As String
        Dim sTmp As String

        sTitle = Me.txt_Title.Text.Trim
        If Not String.IsNullOrEmpty(Me.txt_SubTitle.Text.Trim) Then
            sTitle = sTitle & " (" & Me.txt_SubTitle.Text.Trim & ")"
        End If
        sTitle = oSQL.CubeGetFileName(sTitle)

        sFileName = String.Empty

        oSFD = New SaveFileDialog
        oSFD.Filter = "Archivos Texto (*.txt)|*.txt|Todos los archivos (*.*)|*.*"
        oSFD.FileName = sTitle
        If oSFD.ShowDialog = DialogResult.OK Then
            sFileName = oSFD.FileName
        End If
        oSFD = Nothing
        If String.IsNullOrEmpty(sFileName) Then
            Exit Sub
        End If

        sContents = String.Empty

        P_App.M_BarMessage("Exportando datos ...")

        With Me.AxDCube1
            nI = 0
            ' The loop ends at RowCount or after the first row that RowHasTotal flags. That row
            ' writes no line, because both heading and value collection are skipped for it.
            Do While lTtlRows = False AndAlso nI < .RowCount
                sData = ""
                lTtlRows = Me.RowHasTotal(nI)
                For nJ = 1 To .GetRowDepth(nI)
                    If TypeOf .RowHeading(nI, nJ) Is DataDynamics.DynamiCube.Interop.DataItem Then
                        sTmp = DirectCast(.RowHeading(nI, nJ), DataDynamics.DynamiCube.Interop.DataItem).Caption.ToString
                        If Not lTtlRows Then
                            sData = sData & sTmp.Trim & "|"
                        End If
                    End If
                Next
                If Not lTtlRows Then
                    nJ = 0
                    Do While nJ < .ColCount
                        sData = sData & .DataValue(nI, nJ).ToString & "|"
                        nJ = .GetNextCol(nJ)
                    Loop
                End If
                If Not String.IsNullOrEmpty(sData) Then
                    ' Drops the trailing pipe; rows that collected nothing are not written.
                    sData = sData.Substring(0, sData.Length - 1)
                    sContents = sContents & sData & Environment.NewLine
                End If
                nI = .GetNextRow(nI)
            Loop
        End With

        ' Writes the whole text in one call, replacing any existing file with that name.
        System.IO.File.WriteAllText(sFileName, sContents)

        P_App.M_BarMessage(String.Empty)
    End Sub

    ''' <summary>
    ''' The save and load layout dialogs both receive _CubeId as their third argument.
    ''' </summary>
    Private Sub bt_Save_Click(sender As Object, e As EventArgs) Handles bt_Save.Click
        Call Me.P_App.M_App_DoModalForm("DW_CubeSaveCfg", "", _CubeId, "", "", "", "", "", "", "", "", "", "")
    End Sub

    Private Sub bt_Load_Click(sender As Object, e As EventArgs) Handles bt_Load.Click
        Call Me.P_App.M_App_DoModalForm("DW_CubeLoadCfg", "", _CubeId, "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Ranking on 0 with style 0 gives alphabetical order to the field stored in the context menu's
    ''' Tag.
    ''' </summary>
    Private Sub mn_Alfa_Click(sender As Object, e As EventArgs) Handles mn_Alfa.Click
        Me.RankRowColExt(0, 0)
    End Sub

    ''' <summary>
    ''' Finds the clicked item's index by comparing texts, so with duplicate captions the first
    ''' match wins. The index matches the data field's Position because DW_Cube_Load adds captions
    ''' in Position order. This menu uses style 1, the descending menu style 2.
    ''' </summary>
    Private Sub mn_Asc_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mn_Asc.DropDownItemClicked
        Dim oMn As ToolStripMenuItem = DirectCast(e.ClickedItem, ToolStripMenuItem)
        Dim oMn2 As ToolStripMenuItem
        For Each oMn2 In Me.mn_Asc.DropDownItems
            If oMn2.Text = oMn.Text Then
                Me.RankRowColExt(Me.mn_Asc.DropDownItems.IndexOf(oMn2), 1)
                Exit For
            End If
        Next
    End Sub

    Private Sub mn_Des_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mn_Des.DropDownItemClicked
        Dim oMn As ToolStripMenuItem = DirectCast(e.ClickedItem, ToolStripMenuItem)
        Dim oMn2 As ToolStripMenuItem
        For Each oMn2 In Me.mn_Des.DropDownItems
            If oMn2.Text = oMn.Text Then
                Me.RankRowColExt(Me.mn_Des.DropDownItems.IndexOf(oMn2), 2)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Applies rank settings to the field chosen on right-click. Tag holds an area letter and an
    ''' index: "C3" selects ColFields(3), "R0" selects RowFields(0), and any other letter changes
    ''' nothing. A negative nRankOn resets both values to 0.
    ''' </summary>
    Private Sub RankRowColExt(nRankOn As Short, nRankStyle As DataDynamics.DynamiCube.Interop.RankStyle)
        Dim sArea As String = Me.mn_Context.Tag.ToString.Substring(0, 1)
        Dim nItem As Integer = CInt(Me.mn_Context.Tag.ToString.Substring(1))
        Dim oFld As DataDynamics.DynamiCube.Interop.Field

        If nRankOn < 0 Then
            nRankStyle = 0
            nRankOn = 0
        End If

        If sArea = "C" Then
            oFld = Me.AxDCube1.ColFields(nItem)
            oFld.RankOn = nRankOn
            oFld.RankStyle = nRankStyle
        ElseIf sArea = "R" Then
            oFld = Me.AxDCube1.RowFields(nItem)
            oFld.RankOn = nRankOn
            oFld.RankStyle = nRankStyle
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking an invoice-number heading opens the matching invoice record.
    ''' </summary>
    Private Sub AxDCube1_DblClick(sender As Object, e As EventArgs) Handles AxDCube1.DblClick
        Dim oHit As DataDynamics.DynamiCube.Interop.HitRecord
        Dim oDataItem As DataDynamics.DynamiCube.Interop.DataItem
        Dim sTable As String
        Dim nId As Integer

        oHit = Me.AxDCube1.CalcHit()
        If oHit Is Nothing Then Exit Sub
        If oHit.Field Is Nothing Then Exit Sub
        ' Only fields whose Orientation is 2 go on.
        If oHit.Field.Orientation <> 2 Then Exit Sub

        ' Heading levels start at 1 while Position starts at 0, so 1 is added, as in the level
        ' loop of bt_Txt_Click.
        oDataItem = Me.AxDCube1.RowHeading(oHit.Row, oHit.Field.Position + 1)
        If oDataItem Is Nothing Then Exit Sub
        sTable = String.Empty
        If oHit.Field.Name.Equals("ife_eminum") Then
            sTable = "Inv_EmitidaEdi"
            Dim oTable2 As DataTable
            ' The invoice number is passed as a parameter and the P_EmpresaActiva value is
            ' concatenated into the text. Only exactly one matching row sets nId; no row or
            ' several rows leave it at 0, and no form opens.
            oTable2 = Me.P_Data.M_DBSQLExec("select ife_id from Inv_Emitida where ife_acy_id = " & Me.P_App.P_EmpresaActiva.ToString & " and ife_eminum = @eminum", "SQLRESULT", False, False, New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@eminum", oDataItem.Caption)})
            If oTable2.Rows.Count = 1 Then
                nId = CInt(oTable2.Rows(0)(0))
            End If
        End If
        ' Received invoices use the same lookup on Inv_Recibida and open Inv_RecibidaEdi.
        If oHit.Field.Name.Equals("ifr_eminum") Then
            sTable = "Inv_RecibidaEdi"
            Dim oTable2 As DataTable
            oTable2 = Me.P_Data.M_DBSQLExec("select ifr_id from Inv_Recibida where ifr_acy_id = " & Me.P_App.P_EmpresaActiva.ToString & " and ifr_eminum = @eminum", "SQLRESULT", False, False, New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@eminum", oDataItem.Caption)})
            If oTable2.Rows.Count = 1 Then
                nId = CInt(oTable2.Rows(0)(0))
            End If
        End If
        ' nId can only be positive after one of the two lookups above, so other fields open
        ' nothing.
        If nId > 0 Then
            Me.P_App.M_App_DoForm(sTable, String.Empty, nId, "", "", "", "", "", "", "", "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Only button value 2 opens the context menu. The hit area decides which field list is
    ''' searched: 5 means row fields, 4 means column fields, and any other area returns.
    ''' </summary>
    Private Sub AxDCube1_MouseDownEvent(sender As Object, e As AxDataDynamics.DynamiCube.Interop.IDCubeEvents_MouseDownEvent) Handles AxDCube1.MouseDownEvent
        If e.button <> 2 Then Exit Sub

        ' Any exception while reading the hit or the fields ends the handler without showing the
        ' menu.
        Try
            Dim oHit As DataDynamics.DynamiCube.Interop.HitRecord
            Dim nArea As Integer
            Dim oMn As ToolStripMenuItem
            Dim nItem As Integer
            Dim nRankOn As Integer
            Dim nRankStyle As Integer
            Dim sArea As String

            oHit = Me.AxDCube1.CalcHit
            nArea = oHit.Area
            If nArea = 5 Then
                sArea = "R"
                ' The hit's Row is compared with each row field's Position. On a match, nItem
                ' becomes the list index and the field's current rank values are read; with no
                ' match, nItem keeps the Row value and the rank values stay 0.
                nItem = Me.AxDCube1.CalcHit.Row
                For i As Integer = 0 To Me.AxDCube1.RowFields.Count - 1
                    If Me.AxDCube1.RowFields(i).Position = nItem Then
                        Dim oFld As DataDynamics.DynamiCube.Interop.Field = Me.AxDCube1.RowFields(i)
                        nRankOn = oFld.RankOn
                        nRankStyle = oFld.RankStyle
                        nItem = i
                        Exit For
                    End If
                Next
            ElseIf nArea = 4 Then
                sArea = "C"
                nItem = Me.AxDCube1.CalcHit.Column
                For i As Integer = 0 To Me.AxDCube1.ColFields.Count - 1
                    If Me.AxDCube1.ColFields(i).Position = nItem Then
                        Dim oFld As DataDynamics.DynamiCube.Interop.Field = Me.AxDCube1.ColFields(i)
                        nRankOn = oFld.RankOn
                        nRankStyle = oFld.RankStyle
                        nItem = i
                        Exit For
                    End If
                Next
            Else
                Exit Sub
            End If

            ' Check marks follow the field's current style: 0 for the alphabetical item, 1 for the
            ' ascending menu, 2 for the descending menu.
            Me.mn_Alfa.Checked = (nRankStyle = 0)
            Me.mn_Asc.Checked = (nRankStyle = 1)
            Me.mn_Des.Checked = (nRankStyle = 2)

            ' DW_Cube_Load builds both submenus together with the same item count, so one index
            ' serves both. Only the item at nRankOn under the active style is checked.
            For i As Integer = 0 To Me.mn_Des.DropDownItems.Count - 1
                oMn = DirectCast(Me.mn_Asc.DropDownItems(i), ToolStripMenuItem)
                oMn.Checked = ((nRankStyle = 1) And (i = nRankOn))
                oMn = DirectCast(Me.mn_Des.DropDownItems(i), ToolStripMenuItem)
                oMn.Checked = ((nRankStyle = 2) And (i = nRankOn))
            Next

            ' RankRowColExt reads this Tag back when a menu item is chosen.
            Me.mn_Context.Tag = sArea & nItem.ToString

            Me.mn_Context.Show(Me.AxDCube1, e.x, e.y)

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Clears the status bar so a pending loading or export message does not stay after a control
    ''' error.
    ''' </summary>
    Private Sub AxDCube1_Error(sender As Object, e As AxDataDynamics.DynamiCube.Interop.IDCubeEvents_ErrorEvent) Handles AxDCube1.Error
        Me.P_App.M_BarMessage("")
    End Sub

    ''' <summary>
    ''' Runs after each query the control completes. With no rows, the output and design buttons are
    ''' disabled and message 103 is shown; otherwise they are enabled.
    ''' </summary>
    Private Sub AxDCube1_QueryCompleted(sender As Object, e As EventArgs) Handles AxDCube1.QueryCompleted
        Dim nCount As Integer
        Dim nCfg As Integer

        nCount = Me.AxDCube1.RowCount
        If nCount < 1 Then
            Me.bt_Collapse.Enabled = False
            Me.bt_Excel.Enabled = False
            Me.bt_Expand.Enabled = False
            Me.bt_Graph.Enabled = False
            Me.bt_Print.Enabled = False
            Me.bt_Txt.Enabled = False
            Me.bt_Design.Enabled = False
            Call Pregunta(103, New String() {}, Me.P_App.P_ETLanguage)
        Else
            Me.bt_Collapse.Enabled = True
            Me.bt_Excel.Enabled = True
            Me.bt_Expand.Enabled = True
            Me.bt_Graph.Enabled = True
            Me.bt_Print.Enabled = True
            Me.bt_Txt.Enabled = True
            Me.bt_Design.Enabled = True
        End If

        ' Raised before any saved layout is applied, so the caption relabelling in
        ' F_Cubos_E_CubeQueryDone runs first.
        RaiseEvent E_CubeQueryCompleted()

        ' A non-zero second parameter names a DW_CubeCfg layout. It is applied once, then the
        ' parameter is reset to "0" so later completed queries do not apply it again.
        nCfg = CInt(Me.P_Parameters(1))
        If nCfg <> 0 Then
            Me.LoadSettings(nCfg)
            P_Parameters(1) = "0"
        End If

        Me.AxDCube1.Visible = True
        ' Esto sirve para redimensionar el formulario (ya que si el cubo es más ancho que el form, queda muy desgraciado)
        Me.Width = Me.Width - 1
        ' The width ends where it started; only the pair of assignments matters.
        Me.Width = Me.Width + 1

    End Sub

    ''' <summary>
    ''' Counts activations in P_WndActiveState and passes the new count to E_WndActivated listeners.
    ''' </summary>
    Private Sub DW_Cube_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.P_WndActiveState = Me.P_WndActiveState + 1
        RaiseEvent E_WndActivated(Me.P_WndActiveState)
    End Sub

    ''' <summary>
    ''' A print request from the base class reuses the print button handler.
    ''' </summary>
    Private Sub DW_Cube_E_Print() Handles Me.E_Print
        Call Me.bt_Print_Click(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Calls ShowDetail on every row and column field: True expands, False collapses, matching the
    ''' Expand and Collapse buttons.
    ''' </summary>
    Public Sub ShowDetails(ByVal lDetails As Boolean)

        Dim i As Integer
        With Me.AxDCube1
            For i = 0 To .RowFields.Count - 1
                .RowFields(i).ShowDetail(lDetails)
            Next
            For i = 0 To .ColFields.Count - 1
                .ColFields(i).ShowDetail(lDetails)
            Next
        End With

    End Sub

    ''' <summary>
    ''' For each data field, a plain display gets back the format saved at the same index in
    ''' _NumberFormats, and any calculated display gets a one-decimal percent format. Errors on one
    ''' field, such as an index beyond the saved array, are swallowed so the remaining fields are
    ''' still processed.
    ''' </summary>
    Private Sub LoadFormats()
        Dim i As Integer

        For i = 0 To Me.AxDCube1.DataFields.Count - 1
            Try
                If Me.AxDCube1.DataFields.Item(i).DisplayAs = DataDynamics.DynamiCube.Interop.DisplayTypes.ddCubeWithoutCalculation Then
                    ' No es porcentaje, es una cifra
                    Me.AxDCube1.DataFields.Item(i).NumberFormat = Me._NumberFormats(i)
                Else
                    ' Es un porcentaje
                    Me.AxDCube1.DataFields.Item(i).NumberFormat = "###,##0.0%"
                End If
            Catch ex As Exception

            End Try
        Next

    End Sub

    ''' <summary>
    ''' Applies a saved layout: reads the titles and field string from DW_CubeCfg row nId, then for
    ''' each &lt;campo&gt; block sets position, orientation, visibility and hidden items on the
    ''' field with that name. nId must match a row, because Rows(0) is read without checking the
    ''' count.
    ''' </summary>
    Public Sub LoadSettings(ByVal nId As Integer)

        Dim oTable As DataTable
        Dim nPos As Integer
        Dim sTmp As String
        Dim sName As String
        Dim sOrientation As String
        Dim sPosition As String
        Dim sFilter As String
        Dim sData As String
        Dim lVisible As Boolean

        Me._CubeCfg = nId
        oTable = Me.P_Data.M_DBSQLExec("select dwc_sql,dwc_title1,dwc_title2,dwc_data from DW_CubeCfg where dwc_id=" & Me.P_CubeCfg.ToString, "SQLRESULT", False, False, Nothing)
        Me.txt_Title.Text = oTable.Rows(0).Item("dwc_title1").ToString
        Me.txt_SubTitle.Text = oTable.Rows(0).Item("dwc_title2").ToString
        sData = oTable.Rows(0).Item("dwc_data").ToString
        oTable = Nothing

        With Me.AxDCube1
            ' The string is split on the <campo> tags, and pieces without <c_name>, such as the
            ' <body> wrapper, are skipped.
            For Each sTmp In sData.Split(New String() {"<campo>", "</campo>"}, StringSplitOptions.RemoveEmptyEntries)
                sTmp = sTmp.Trim
                If sTmp.Contains("<c_name>") Then
                    nPos = sTmp.IndexOf("<c_name>")
                    ' Each value starts right after its opening tag, whose length is added to the
                    ' tag's index. For "<c_name>ope_year</c_name>", the start is 0+8 and the
                    ' closing tag at 16 gives length 8, so the value is "ope_year"; orientation,
                    ' position, visible and filter use 15, 12, 11 and 10.
                    sName = sTmp.Substring(nPos + 8, sTmp.IndexOf("</c_name>") - (nPos + 8))
                    nPos = sTmp.IndexOf("<c_orientation>")
                    sOrientation = sTmp.Substring(nPos + 15, sTmp.IndexOf("</c_orientation>") - (nPos + 15))
                    nPos = sTmp.IndexOf("<c_position>")
                    sPosition = sTmp.Substring(nPos + 12, sTmp.IndexOf("</c_position>") - (nPos + 12))
                    nPos = sTmp.IndexOf("<c_visible>")
                    ' Saved as "1" or "0", which CBool turns into True and False.
                    lVisible = CBool(sTmp.Substring(nPos + 11, sTmp.IndexOf("</c_visible>") - (nPos + 11)))
                    nPos = sTmp.IndexOf("<c_filtro>")
                    ' A trailing space is appended, so the last split piece is blank and the
                    ' TrimEnd check below drops it.
                    sFilter = sTmp.Substring(nPos + 10, sTmp.IndexOf("</c_filtro>") - (nPos + 10)) & " "
                    Dim oFld As DataDynamics.DynamiCube.Interop.Field
                    ' Fields are matched by VarName; names the cube no longer has are skipped.
                    oFld = .Fields.ItemByVarName(sName)
                    If oFld IsNot Nothing Then
                        ' An error on one field, such as a hidden item name that no longer exists,
                        ' stops only that field's remaining settings.
                        Try
                            oFld.Position = CShort(sPosition)
                            oFld.Orientation = CInt(sOrientation)
                            oFld.Visible = lVisible
                            ' Each remaining piece names a DataItem to hide; SaveSettings ends
                            ' each hidden name with Chr(254).
                            For Each s As String In sFilter.Split(New String() {"þ", ""}, StringSplitOptions.RemoveEmptyEntries)
                                If Not String.IsNullOrEmpty(s.TrimEnd) Then
                                    oFld.DataItems.Item(s).Visible = False
                                End If
                            Next
                        Catch ex As Exception

                        End Try
                    End If
                End If
            Next
            ' Refresh runs once, after every field has been set.
            .Refresh()
        End With

    End Sub

    ''' <summary>
    ''' Builds the string that LoadSettings reads: a &lt;body&gt; holding one &lt;campo&gt; block
    ''' per field, with the name, orientation as an integer, position, visibility as 1 or 0, and
    ''' each hidden item name followed by Chr(254). A field with no hidden items gets an empty
    ''' &lt;c_filtro&gt;.
    ''' </summary>
    Public Function SaveSettings() As String
        Dim sData As String

        sData = "<body>"

        Dim sName As String
        Dim sOrientation As String
        Dim sPosition As String
        Dim sVisible As String
        Dim sFilter As String

        With Me.AxDCube1
            For Each oFld As DataDynamics.DynamiCube.Interop.Field In .Fields
                sName = oFld.VarName.ToString.TrimEnd
                sOrientation = CInt(oFld.Orientation).ToString
                sPosition = oFld.Position.ToString
                sVisible = IIf(oFld.Visible, "1", "0").ToString
                sData = sData & "<campo>" & Environment.NewLine
                sData = sData & "<c_name>" & sName & "</c_name>" & Environment.NewLine
                sData = sData & "<c_orientation>" & sOrientation & "</c_orientation>" & Environment.NewLine
                sData = sData & "<c_position>" & sPosition & "</c_position>" & Environment.NewLine
                sData = sData & "<c_visible>" & sVisible & "</c_visible>" & Environment.NewLine
                sData = sData & "<c_filtro>"
                For Each oDtI As DataDynamics.DynamiCube.Interop.DataItem In oFld.DataItems
                    If Not oDtI.Visible Then
                        sFilter = oDtI.Name.ToString
                        sData = sData & sFilter & Chr(254)
                    End If
                Next
                sData = sData & "</c_filtro>" & Environment.NewLine
                sData = sData & "</campo>" & Environment.NewLine
            Next

            sData = sData & "</body>" & Environment.NewLine

            Return sData
        End With
    End Function

    ''' <summary>
    ''' Returns True as soon as any heading level of the row is a non-empty string. Headings that
    ''' throw are skipped, and a row with depth 0 gives False.
    ''' </summary>
    Private Function RowHasTotal(ByVal nRow As Integer) As Boolean
        Dim i As Integer
        Dim lTotal As Boolean
        Dim sTmp As String

        lTotal = False
        For i = 1 To Me.AxDCube1.GetRowDepth(nRow)
            Try
                ' TryCast gives Nothing for headings that are not strings, such as DataItem
                ' objects, so only string headings count.
                sTmp = TryCast(Me.AxDCube1.RowHeading(nRow, i), String)
                If Not String.IsNullOrEmpty(sTmp) Then
                    lTotal = True
                    Exit For
                End If
            Catch ex As Exception

            End Try
        Next
        Return lTotal
    End Function

    ''' <summary>
    ''' Form startup; the order matters because each raised event relies on the state set before it.
    ''' </summary>
    Private Sub DW_Cube_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim nI As Integer
        Dim nC As Integer
        Dim sBF As String
        Dim sTmp As String
        Dim oMn As ToolStripMenuItem

        Me.P_App.M_BarMessage("Cargando datos ...")

        'Colores
        Dim oColor As New ET_SysCfg.ET_UsrCfg

        'Entrada al menú principal
        sTmp = "????????"
        ' The caption comes from DW_OPTIONS for the current P_DBId; with no row, the placeholder
        ' text stays.
        sBF = "select dwo_name from DW_OPTIONS where dwo_id=" & Me.P_DBId.ToString
        Dim oTable As DataTable = M_DBSQLExec(sBF, "SQLRESULT", False, True, Nothing)
        If oTable.Rows.Count > 0 Then
            sTmp = oTable.Rows(0).Item(0).ToString.TrimEnd
        End If
        oTable = Nothing
        Call M_DBClose("SQLRESULT")

        ' P_DBId is moved into _CubeId and then zeroed, and the form name gets the cube id as a
        ' suffix, so cube 3 appends "3".
        Me._CubeId = Me.P_DBId
        Me.P_DBId = 0
        Me.Name = Me.Name & Me._CubeId.ToString.TrimEnd

        Me.Text = sTmp

        Me.Left = 10
        Me.Top = 6

        With Me.AxDCube1
            ' Refresh stays off while fields are being defined and is turned on after
            ' E_CubeLoadFields.
            .AutoDataRefresh = False
            .BackColor = oColor.P_ColorBCTxt
            .ForeColor = oColor.P_ColorFCTxt
            .CubeBackColor = oColor.P_ColorBCFrm
            .FieldsBackColor = oColor.P_ColorBCBut
            .FieldsForeColor = oColor.P_ColorFCBut
            .FilteredFieldBackColor = oColor.P_ColorBCBut
            .FilteredFieldForeColor = System.Drawing.Color.DarkRed
            .HeadingsBackColor = oColor.P_ColorBCFrm
            .HeadingsForeColor = oColor.P_ColorFCLbl
            .QueryByPass = True
            ' The connection string uses integrated security or the configured user and password,
            ' depending on the app configuration; the connect type is custom.
            If Me.P_Data.P_AppCfg.P_DBIntegratedSecurity Then
                .DCConnect = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=" & Me.P_Data.P_AppCfg.P_DBCatalog & ";Data Source=" & Me.P_Data.P_AppCfg.P_DBServerName
            Else
                .DCConnect = "Provider=SQLOLEDB.1;Initial Catalog=" & Me.P_Data.P_AppCfg.P_DBCatalog & ";Data Source=" & Me.P_Data.P_AppCfg.P_DBServerName & "; User ID=" & Me.P_Data.P_AppCfg.P_DBUserName & "; Password=" & Me.P_Data.P_AppCfg.P_DBPassword & ";"
            End If
            .DCConnectType = DataDynamics.DynamiCube.Interop.DCConnectTypes.ddCubeCustom
        End With

        ' The SQL handler fills P_CubeSQL; if it stays empty, the status bar is cleared and the
        ' form stays without data.
        Me.P_CubeSQL = String.Empty
        RaiseEvent E_CubeGetSQL()

        If String.IsNullOrEmpty(Me.P_CubeSQL) Then
            Me.P_App.M_BarMessage(String.Empty)
            Exit Sub
        End If

        Me.AxDCube1.DCRecordSource = Me.P_CubeSQL

        RaiseEvent E_CubeLoadFields()

        Me.AxDCube1.AutoDataRefresh = True

        Me.AxDCube1.HeaderCaption = Me.Text

        ' Formats are snapshotted after the fields are added but before reordering or design
        ' changes. ReDim gives nC+1 slots, so three data fields use indexes 0 to 2 and leave one
        ' spare.
        nC = Me.AxDCube1.DataFields.Count
        ReDim _NumberFormats(nC)

        For nI = 0 To nC - 1
            Me._NumberFormats(nI) = Me.AxDCube1.DataFields.Item(nI).NumberFormat
        Next

        RaiseEvent E_ReorderDataFields()

        Me.txt_Title.Text = Me.Text
        Me._InitialCaption = Me.Text

        RaiseEvent E_SetUp()

        ' Menus list data-field captions in Position order: the outer loop is the position and the
        ' inner loop finds the field holding it, so fields at positions 1 and 0 are listed with
        ' position 0 first. Each caption goes into both rank submenus, which keeps their indexes
        ' aligned.
        nC = Me.AxDCube1.DataFields.Count
        For nI = 0 To nC - 1
            For i As Integer = 0 To nC - 1
                If (Me.AxDCube1.DataFields.Item(i).Position) = nI Then
                    sTmp = Me.AxDCube1.DataFields.Item(i).Caption
                    oMn = DirectCast(Me.mn_Des.DropDownItems.Add(sTmp), ToolStripMenuItem)
                    oMn.CheckOnClick = True
                    oMn = DirectCast(Me.mn_Asc.DropDownItems.Add(sTmp), ToolStripMenuItem)
                    oMn.CheckOnClick = True
                End If
            Next
        Next

        Me.P_App.M_BarMessage(String.Empty)

        Call Me.M_Maximize()

    End Sub

    ''' <summary>
    ''' Builds the SQL through DW_SQL from the four form parameters and P_CubeId.
    ''' </summary>
    Private Sub F_Cubos_E_CubeGetSQL() Handles Me.E_CubeGetSQL
        Dim sYFr As String
        Dim sTri As String
        Dim sCIA As String
        Dim sExt As String
        Dim oSQL As New DW_SQL

        sYFr = Me.P_Parameters(0)
        sTri = Me.P_Parameters(1)
        sCIA = Me.P_Parameters(2)
        sExt = Me.P_Parameters(3)
        ' Values shorter than four characters are passed as empty strings: "12" becomes empty,
        ' while a four-character value passes unchanged.
        If sYFr.Length < 4 Then sYFr = String.Empty
        If sTri.Length < 4 Then sTri = String.Empty

        Me.P_CubeSQL = oSQL.CubeGetSQL(Me.P_Data, Me.P_CubeId, sYFr, sTri, Me._MedidasAccesibles, sCIA, sExt)

    End Sub

    ''' <summary>
    ''' Places data fields at fixed positions by cube id. For 999, eight fields are permuted, so
    ''' field 2 shows at position 4 and field 4 at position 2; other ids keep the order in which the
    ''' fields were added.
    ''' </summary>
    Private Sub F_Cubos_E_ReorderDataFields() Handles Me.E_ReorderDataFields
        Dim oFlds As DataDynamics.DynamiCube.Interop.Fields = Me.AxDCube1.DataFields

        Select Case Me.P_CubeId
            Case 1
                oFlds.Item(0).Position = 0
            Case 999
                oFlds.Item(0).Position = 0
                oFlds.Item(1).Position = 1
                oFlds.Item(2).Position = 4
                oFlds.Item(3).Position = 5
                oFlds.Item(4).Position = 2
                oFlds.Item(5).Position = 3
                oFlds.Item(6).Position = 6
                oFlds.Item(7).Position = 7
        End Select
    End Sub

    ''' <summary>
    ''' Relabels DataItem captions after each completed query, before any saved layout is applied.
    ''' </summary>
    Private Sub F_Cubos_E_CubeQueryDone() Handles Me.E_CubeQueryCompleted
        Dim oFld As DataDynamics.DynamiCube.Interop.Field
        Dim oDtI As DataDynamics.DynamiCube.Interop.DataItem
        For Each oFld In Me.AxDCube1.Fields
            If oFld.VarName.Equals("ifv_exenta") OrElse
                oFld.VarName.Equals("ifv_sujeta") OrElse
                oFld.VarName.Equals("irv_invsuj") Then
                For Each oDtI In oFld.DataItems
                    ' For the flag fields, the item named "0" reads "No" and every other value
                    ' reads "Si".
                    If oDtI.Name.Equals("0") Then
                        oDtI.Caption = "No"
                    Else
                        oDtI.Caption = "Si"
                    End If
                Next
            ElseIf oFld.VarName.Equals("ifr_period") Then
                Dim nVal As Short
                For Each oDtI In oFld.DataItems
                    ' TryParse leaves nVal at 0 for a name it cannot parse, and the caption then
                    ' comes from M_GetSysTab2 with 1, that value and 3.
                    Short.TryParse(oDtI.Name, nVal)
                    oDtI.Caption = Me.P_App.M_GetSysTab2(Of String)(1, nVal, 3)
                Next
            ElseIf oFld.VarName.Equals("estadoAEAT") Then
                Dim sCodigos() As String = New String() {"Alta", "Modificación", "Baja"}
                Dim sPendiente As String = "Pendiente"
                For Each oDtI In oFld.DataItems
                    ' Items named Alta, Modificación or Baja are all shown as Pendiente; other
                    ' states keep their caption.
                    If Array.IndexOf(Of String)(sCodigos, oDtI.Name) > -1 Then
                        oDtI.Caption = sPendiente
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Looks for the DynamiCubeLib.DCube key under HKEY_CLASSES_ROOT. If it is missing, a notice is
    ''' shown and P_OkToLoad is set to False; if it is found, the key is closed.
    ''' </summary>
    Private Sub DW_Cube_E_Load() Handles Me.E_Load
        Dim oKey As Microsoft.Win32.RegistryKey
        oKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("DynamiCubeLib.DCube")
        If oKey Is Nothing Then
            MessageBox.Show("No se encuentra registrado el componente encargado de mostrar los cubos. Por favor, consulte con el administrador.", DirectCast(Me.P_App, System.Windows.Forms.Form).Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Me.P_OkToLoad = False
        Else
            oKey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Close is queued with BeginInvoke so it runs after the click handler returns; errors while
    ''' queuing are ignored.
    ''' </summary>
    Private Sub BtExit_Click(sender As Object, e As EventArgs) Handles BtExit.Click
        Try
            Me.BeginInvoke(CType(Sub()
                                     Me.Close()
                                 End Sub,
                MethodInvoker))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The same deferred close, for the CmdDummy click.
    ''' </summary>
    Private Sub CmdDummy_E_Click() Handles CmdDummy.E_Click
        Try
            Me.BeginInvoke(CType(Sub()
                                     Me.Close()
                                 End Sub,
                MethodInvoker))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Disposes the ActiveX control when the base class raises E_FormClosing.
    ''' </summary>
    Private Sub DW_Cube_E_FormClosing() Handles Me.E_FormClosing
        Me.AxDCube1.Dispose()
    End Sub

End Class
