' A configurable search-and-list form. On load it reads one Sys_SearchForms row keyed by P_DBId
' and takes from it the SQL, the column headers, styles and widths, the edit form, and the
' permission flags. M_GrdReset then runs that SQL into grd_Datos and applies the per-column
' settings. Row selection keeps the id from hidden grid column 1 in _SelectedId, which Open,
' Delete and double-click use. Open, New and Delete each raise a veto event before acting; the
' owner can clear the matching P_OkTo flag to cancel. Menu items only forward to the button
' handlers.
Option Explicit On

Imports TormeLio

Public Class ET_F_Search
    Inherits ET_F_BaseClass
    ''' <summary>
    ''' Query run by M_GrdReset; its first result column lands in hidden grid column 1 and is read
    ''' as the record id, so it must hold an integer key.
    ''' </summary>
    Public _SQL As String
    ''' <summary>
    ''' Filled with 21 slots in Load; slot i labels grid column i+2, which is the second SQL column
    ''' onward.
    ''' </summary>
    Public _GrdHeaders() As String
    ''' <summary>
    ''' One style code per data column, with the same indexing as _GrdHeaders; the codes are
    ''' interpreted in M_GrdReset.
    ''' </summary>
    Public _GrdColStyles() As String
    Public _EditForm As String
    Public _AssemblyName As String
    ''' <summary>
    ''' 0 means no usable selection; Open and Delete do nothing while it is 0.
    ''' </summary>
    Public _SelectedId As Integer
    ''' <summary>
    ''' 1 disables the action and 0 allows it; Load sets these from the configuration row and may
    ''' force them to 1 from the security rule.
    ''' </summary>
    Public _Open As Integer
    Public _New As Integer
    Public _Delete As Integer
    Public _GrdColumnWidths() As Integer

    ''' <summary>
    ''' Backing flags for the veto pattern; each is reset to True just before its event is raised.
    ''' </summary>
    Private _OkToDelete As Boolean
    Private _OkToOpen As Boolean
    Private _OkToNew As Boolean

    Public Property P_OkToDelete As Boolean
        Get
            Return _OkToDelete
        End Get
        Set(value As Boolean)
            _OkToDelete = value
        End Set
    End Property

    Public Property P_OkToOpen As Boolean
        Get
            Return _OkToOpen
        End Get
        Set(value As Boolean)
            _OkToOpen = value
        End Set
    End Property

    Public Property P_OkToNew As Boolean
        Get
            Return _OkToNew
        End Get
        Set(value As Boolean)
            _OkToNew = value
        End Set
    End Property

    ''' <summary>
    ''' The form deletes nothing itself; a handler of this event must do the deletion, after which
    ''' the grid is reloaded.
    ''' </summary>
    Public Event E_Delete(ByVal nId As Integer)
    Public Event E_GridReset()
    ''' <summary>
    ''' Handlers set P_OkToDelete to False to cancel; E_OkToOpen and E_OkToNew work the same way
    ''' with their own flags.
    ''' </summary>
    Public Event E_OkToDelete(ByVal nId As Integer)
    Public Event E_OkToOpen(ByVal nId As Integer)
    Public Event E_OkToNew()
    Public Event E_PreLoad()
    Public Event E_ToolStripButtonClick(ByVal sender As ToolStripButton)

    Private Sub bt_Open_Click(sender As System.Object, e As System.EventArgs) Handles bt_Open.Click
        ' The Enabled check matters because menu items and double-click call this handler
        ' directly, so a disabled button still blocks them.
        If _SelectedId <> 0 And _EditForm <> "" And bt_Open.Enabled Then
            ' Reset before raising, so a veto from an earlier click does not carry over.
            P_OkToOpen = True
            RaiseEvent E_OkToOpen(_SelectedId)
            ' Opens the configured edit form for the selected id; bt_New_Click passes 0 to request
            ' a new record.
            If P_OkToOpen Then P_App.M_App_DoForm(_EditForm, _AssemblyName, _SelectedId, "", "", "", "", "", "", "", "", "", "")
        End If
    End Sub

    Private Sub bt_New_Click(sender As System.Object, e As System.EventArgs) Handles bt_New.Click
        If _EditForm <> "" And bt_New.Enabled Then
            P_OkToNew = True
            RaiseEvent E_OkToNew()
            If P_OkToNew Then P_App.M_App_DoForm(_EditForm, _AssemblyName, 0, "", "", "", "", "", "", "", "", "", "")
        End If
    End Sub

    Private Sub bt_Delete_Click(sender As System.Object, e As System.EventArgs) Handles bt_Delete.Click
        If _SelectedId <> 0 And bt_Delete.Enabled Then
            P_OkToDelete = True
            RaiseEvent E_OkToDelete(_SelectedId)
            If P_OkToDelete Then
                ' Two confirmations (messages 51 and 52) are required; any reply other than vbNo
                ' counts as going ahead.
                If M_WinFormsMsg(51, "", "") <> vbNo Then
                    If M_WinFormsMsg(52, "", "") <> vbNo Then
                        RaiseEvent E_Delete(_SelectedId)
                        ' Reloading from _SQL removes the deleted row and reselects the first row.
                        M_GrdReset()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub bt_Refresh_Click(sender As System.Object, e As System.EventArgs) Handles bt_Refresh.Click
        M_GrdReset()
    End Sub

    Private Sub bt_Excel_Click(sender As System.Object, e As System.EventArgs) Handles bt_Excel.Click
        Dim ETControlsFunctions As New ET_ControlsFunctions
        ' Exports the grid contents using the application's configured Excel save mode.
        ETControlsFunctions.M_ExportGrdToExcel(grd_Datos, P_App.P_ExcelSaveMode, "")
    End Sub

    Private Sub bt_Txt_Click(sender As System.Object, e As System.EventArgs) Handles bt_Txt.Click
        Dim SaveDialog As New Windows.Forms.SaveFileDialog
        SaveDialog.DefaultExt = "txt"
        SaveDialog.Filter = "TXT (*.txt)|*.txt"
        If SaveDialog.ShowDialog = DialogResult.OK Then
            Try
                ' In the TextCustom format the first separator character splits columns and the
                ' second splits rows, giving ';'-separated lines ended by a carriage return.
                grd_Datos.ClipSeparators = ";" & vbCr
                grd_Datos.SaveGrid(SaveDialog.FileName, C1.Win.C1FlexGrid.FileFormatEnum.TextCustom,
                                    C1.Win.C1FlexGrid.FileFlags.AsDisplayed, System.Text.Encoding.Default)
            Catch ex As Exception
                ' The exception text is passed into message 53 instead of being thrown.
                M_WinFormsMsg(53, ex.Message, "")
            End Try
        End If
        SaveDialog = Nothing
    End Sub

    Private Sub bt_Print_Click(sender As System.Object, e As System.EventArgs) Handles bt_Print.Click
        ' The form caption serves as both the print document name and the page header.
        grd_Datos.PrintGrid(Me.Text, C1.Win.C1FlexGrid.PrintGridFlags.ShowPreviewDialog Or _
                            C1.Win.C1FlexGrid.PrintGridFlags.ShowPrintDialog, Me.Text, "")
    End Sub

    Private Sub bt_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles bt_Cancel.Click
        Me.Close()
    End Sub

    Private Sub bt_close_Click(sender As Object, e As EventArgs) Handles bt_Close.Click
        Me.Close()
    End Sub

    Private Sub mn_Open_Click(sender As System.Object, e As System.EventArgs) Handles mn_Open.Click
        ' Menu handlers pass Me as sender; the button handlers ignore sender.
        bt_Open_Click(Me, e)
    End Sub

    Private Sub mn_New_Click(sender As System.Object, e As System.EventArgs) Handles mn_New.Click
        bt_New_Click(Me, e)
    End Sub

    Private Sub mn_Delete_Click(sender As System.Object, e As System.EventArgs) Handles mn_Delete.Click
        bt_Delete_Click(Me, e)
    End Sub

    Private Sub mn_Excel_Click(sender As System.Object, e As System.EventArgs) Handles mn_Excel.Click
        bt_Excel_Click(Me, e)
    End Sub

    Private Sub mn_Txt_Click(sender As System.Object, e As System.EventArgs) Handles mn_Txt.Click
        bt_Txt_Click(Me, e)
    End Sub

    Private Sub mn_Refresh_Click(sender As System.Object, e As System.EventArgs) Handles mn_Refresh.Click
        bt_Refresh_Click(Me, e)
    End Sub

    Private Sub mn_Print_Click(sender As System.Object, e As System.EventArgs) Handles mn_Print.Click
        bt_Print_Click(Me, e)
    End Sub

    Private Sub mn_Fin_Click(sender As System.Object, e As System.EventArgs) Handles mn_Fin.Click
        bt_Cancel_Click(Me, e)
    End Sub

    Private Sub bt_Find_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Find.Click
        FiltrarDatos()
    End Sub

    ''' <summary>
    ''' Filters in place by hiding rows, without querying again. Example: column "Nombre" with text
    ''' "ana" becomes "ANA", and a row holding "Mariana" stays visible because the comparison is a
    ''' case-insensitive substring match.
    ''' </summary>
    Private Sub FiltrarDatos()

        Dim lapsoCol As String
        Dim lapsoTxt As String
        Dim selectedColIndex As Integer
        Dim reccount As Integer
        Dim retCode As Boolean
        Dim mainMdiChild As ET_F_Main
        ' The form expects to be an MDI child of ET_F_Main; the status-bar calls depend on it.
        mainMdiChild = MdiParent
        ' Turning redraw off stops a repaint for every row that is hidden or shown.
        grd_Datos.Redraw = False
        mainMdiChild.M_BarMessage("Buscando ...")
        lapsoCol = cbo_Cols.Text.Trim
        lapsoTxt = txt_Buscar.Text.Trim.ToUpper
        selectedColIndex = 0
        ' The column is matched by trimmed caption; if nothing matches, index 0 is searched.
        If lapsoCol <> "" Then
            For x As Integer = 0 To grd_Datos.Cols.Count - 1
                If grd_Datos.Cols(x).Caption.Trim = lapsoCol Then
                    selectedColIndex = x
                    Exit For
                End If
            Next
        End If
        reccount = 0
        ' Starts at 1 to skip the header row.
        For n As Integer = 1 To grd_Datos.Rows.Count - 1
            retCode = True
            ' Empty search text leaves every row visible.
            If lapsoTxt <> "" Then
                If Not (Convert.ToString(grd_Datos(n, selectedColIndex)).Trim.ToUpper.IndexOf(lapsoTxt) >= 0) Then
                    retCode = False
                End If
            End If
            grd_Datos.Rows(n).Visible = retCode
            ' If the selected record gets hidden, the selection is cleared so Open or Delete
            ' cannot act on an invisible row.
            If Not retCode AndAlso _SelectedId <> 0 AndAlso CInt(grd_Datos(n, 1)) = _SelectedId Then _SelectedId = 0
            If retCode Then
                reccount = reccount + 1
            End If
        Next
        grd_Datos.Redraw = True
        ' The caption shows the visible count, e.g. "Clientes (12)".
        Me.Text = _InitialCaption + " (" + reccount.ToString + ")"
        ' Any exception while clearing the status message is ignored.
        Try
            mainMdiChild.M_BarMessage("")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub grd_Datos_AfterRowColChange(sender As Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles grd_Datos.AfterRowColChange
        Dim rowSel As Integer = grd_Datos.RowSel
        ' Guards that column 1 exists and that the selection is a data row and not the header.
        If grd_Datos.Cols.Count > 1 AndAlso rowSel > 0 AndAlso rowSel < grd_Datos.Rows.Count Then
            _SelectedId = grd_Datos.GetData(rowSel, 1)
        End If
    End Sub

    Private Sub grd_Datos_DoubleClick(sender As Object, e As EventArgs) Handles grd_Datos.DoubleClick
        Dim RowSel As Integer = grd_Datos.RowSel
        ' Same data-row range check as AfterRowColChange; the Open guards, including
        ' bt_Open.Enabled, still apply afterwards.
        If RowSel > 0 And RowSel < grd_Datos.Rows.Count Then
            Try
                _SelectedId = grd_Datos.GetData(RowSel, 1)
                bt_Open_Click(Me, EventArgs.Empty)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from _SQL and the parsed column settings, then enables actions from the
    ''' row count and permission flags. Returns silently when no connection string is set.
    ''' </summary>
    Public Sub M_GrdReset()
        Dim SqlDt As DataTable
        Dim rowcount As Integer
        Dim cstyle As String
        If P_Data.P_ConnString = "" Then Exit Sub
        With grd_Datos
            .Redraw = False
            ' Resetting to one fixed column and one fixed row means DataTable column i goes to
            ' grid column i+1 and data row j to grid row j+1.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Cols.Count = 1
            .Rows.Count = 1
            SqlDt = P_Data.M_DBSQLExec(_SQL, "SQLRESULT", False, False, Nothing)
            ' Nothing signals a failed query: the error is shown, the grid is left empty and the
            ' selection is cleared, while the button states stay as they were.
            If SqlDt Is Nothing Then
                MsgBox(P_Data.P_ErrorDescription)
                .Redraw = True
                _SelectedId = 0
                Exit Sub
            End If
        End With
        For Each column As System.Data.DataColumn In SqlDt.Columns
            grd_Datos.Cols.Add().DataType = column.DataType
        Next
        rowcount = 1
        For Each nDataRow As DataRow In SqlDt.Rows
            ' Each row is inserted at index rowcount starting at column 1, and Rows.Count is kept
            ' equal to rowcount, so 5 data rows end with rowcount = 6.
            grd_Datos.AddItem(nDataRow.ItemArray, rowcount, 1)
            rowcount = rowcount + 1
            grd_Datos.Rows.Count = rowcount
        Next
        With grd_Datos
            .Cols(0).Width = 20
            ' Column 0 is the narrow row header and column 1 the hidden id.
            .Cols(1).Visible = False
            ' If there are more columns than the 21 slots, the exception ends the loop and the
            ' remaining columns keep their default captions.
            Try
                For x As Integer = 2 To .Cols.Count - 1
                    .Cols(x).Caption = _GrdHeaders(x - 2)
                Next
            Catch ex As Exception
            End Try
            Try
                For x As Integer = 2 To .Cols.Count - 1
                    cstyle = _GrdColStyles(x - 2)
                    ' Codes are case-sensitive: uppercase adds editing, lowercase is read-only.
                    ' "dt" and "DT" use the culture's general date-time pattern, and an empty or
                    ' unknown code leaves the column as loaded.
                    If cstyle = "X" Then 'checkbox-editable
                        .Cols(x).DataType = GetType(Boolean)
                        .Cols(x).AllowEditing = True
                    ElseIf cstyle = "x" Then 'checkbox-no editable
                        .Cols(x).DataType = GetType(Boolean)
                    ElseIf cstyle = "I" Then 'Invisible
                        .Cols(x).Visible = False
                    ElseIf cstyle = "E" Then 'Editable
                        .Cols(x).AllowEditing = True
                    ElseIf cstyle = "T" Then 'Text editable
                        .Cols(x).DataType = GetType(String)
                        .Cols(x).AllowEditing = True
                    ElseIf cstyle = "t" Then 'Text no editable
                        .Cols(x).DataType = GetType(String)
                    ElseIf cstyle = "M" Then 'Money editable
                        .Cols(x).DataType = GetType(Double)
                        .Cols(x).Format = "##,###,###,##0.00"
                        .Cols(x).AllowEditing = True
                    ElseIf cstyle = "m" Then 'Money no editable
                        .Cols(x).DataType = GetType(Double)
                        .Cols(x).Format = "##,###,###,##0.00"
                    ElseIf cstyle = "d" Then 'Date no editable
                        .Cols(x).DataType = GetType(Date)
                        .Cols(x).Format = "dd/MM/yyyy"
                    ElseIf cstyle = "D" Then 'Date editable
                        .Cols(x).DataType = GetType(Date)
                        .Cols(x).Format = "dd/MM/yyyy"
                        .Cols(x).AllowEditing = True
                    ElseIf cstyle = "dt" Then 'Date no editable
                        .Cols(x).DataType = GetType(Date)
                        .Cols(x).Format = "G"
                    ElseIf cstyle = "DT" Then 'Date editable
                        .Cols(x).DataType = GetType(Date)
                        .Cols(x).Format = "G"
                        .Cols(x).AllowEditing = True
                    End If
                Next
            Catch ex As Exception
            End Try
            Dim columnwidth As Integer
            ' A nonzero first width turns on per-column widths; any later 0 entry keeps that
            ' column's default width.
            If _GrdColumnWidths(0) Then
                Try
                    For x As Integer = 2 To .Cols.Count - 1
                        columnwidth = _GrdColumnWidths(x - 2)
                        If columnwidth Then
                            .Cols(x).Width = columnwidth
                        End If
                    Next
                Catch ex As Exception
                End Try
            Else
                ' Equal split otherwise: a grid 860 wide with 4 data columns (Cols.Count 6) gives
                ' (860-60)/4 = 200 each. With no data columns the width stays 0 and the loop does
                ' nothing.
                If .Cols.Count > 2 Then columnwidth = CInt((.Width - 60) / (.Cols.Count - 2))
                For x As Integer = 2 To .Cols.Count - 1
                    .Cols(x).Width = columnwidth
                Next
            End If
            .ExtendLastCol = True
            ' Owner draw lets cell-drawing handlers paint cells themselves.
            .DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
            .Rows(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            ' Raised while redraw is still off, so handlers can adjust the grid before it is
            ' shown.
            RaiseEvent E_GridReset()
            .Redraw = True
        End With
        ' rowcount > 1 means at least one data row exists.
        bt_Open.Enabled = (rowcount > 1 And _Open <> 1)
        mn_Open.Enabled = (rowcount > 1 And _Open <> 1)
        bt_New.Enabled = _New <> 1
        mn_New.Enabled = _New <> 1
        bt_Delete.Enabled = (rowcount > 1 And _Delete <> 1)
        mn_Delete.Enabled = (rowcount > 1 And _Delete <> 1)
        bt_Print.Enabled = rowcount > 1
        mn_Print.Enabled = rowcount > 1
        bt_Excel.Enabled = rowcount > 1
        mn_Excel.Enabled = rowcount > 1
        bt_Txt.Enabled = rowcount > 1
        mn_Txt.Enabled = rowcount > 1
        Me.Text = _InitialCaption + " (" + (rowcount - 1).ToString + ")"
        ' Preselects the first data row's id, so Open and Delete work without a click.
        If rowcount > 1 Then _SelectedId = grd_Datos.GetData(1, 1)
    End Sub

    ''' <summary>
    ''' Base-class print requests follow the same path as the Print button.
    ''' </summary>
    Private Sub ET_F_Search_E_Print() Handles Me.E_Print
        bt_Print_Click(Me, System.EventArgs.Empty)
    End Sub

    Private Sub ET_F_Search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim nRow As DataRow
        Dim SqlDt As DataTable
        Dim headers As String
        Dim pos As Integer
        Dim Hubogrid As Boolean
        Dim styles As String
        Dim columnwidths As String
        ' Skipping at design time keeps the designer from hitting the database.
        If DesignMode Then Exit Sub
        ' Appending P_DBId gives each configured search its own form name, e.g. id 7 gives a name
        ' ending in 7.
        Name = Name + P_DBId.ToString
        BackColor = P_UsrCgf.P_ColorBCFrm
        grd_Datos.Styles.Normal.ForeColor = P_UsrCgf.P_ColorFCLbl
        Dim ArgSQL(0) As SqlClient.SqlParameter
        ArgSQL(0) = New SqlClient.SqlParameter("losyfid", P_DBId)
        SqlDt = P_Data.M_DBSQLExec("select * from Sys_SearchForms where syf_id = @losyfid", "Sys_SearchForms", False, False, ArgSQL)
        If SqlDt Is Nothing Then Exit Sub
        ' Exactly one configuration row is required; otherwise message 6 is shown with the id and
        ' the grid is never loaded.
        If SqlDt.Rows.Count <> 1 Then M_WinFormsMsg(6, P_DBId.ToString, "") : Exit Sub
        nRow = SqlDt.Rows(0) 'es uno solo
        Text = nRow.Item("syf_text").ToString.Trim
        _AssemblyName = nRow.Item("syf_assemb").ToString.Trim
        _EditForm = nRow.Item("syf_form").ToString.Trim
        _SQL = nRow.Item("syf_sql").ToString.Trim
        P_SecurityId = nRow.Item("syf_securi")
        headers = nRow.Item("syf_header").ToString.Trim
        columnwidths = nRow.Item("syf_colwid").ToString.Trim
        styles = nRow.Item("syf_styles").ToString.Trim
        ' A stored size of 0 keeps the designer size.
        If CInt(nRow.Item("syf_height")) <> 0 Then
            Height = nRow.Item("syf_height")
        End If
        If CInt(nRow.Item("syf_width")) <> 0 Then
            Width = nRow.Item("syf_width")
        End If
        If P_SecurityRule Is Nothing Then LoadSecurity()
        ' The flags may arrive as Byte, copied as they are, or as another type whose truth value
        ' becomes 1 or 0; either way 1 means the action is disabled.
        If nRow.Item("syf_open").GetType = GetType(Byte) Then
            _Open = nRow.Item("syf_open")
            _New = nRow.Item("syf_new")
            _Delete = nRow.Item("syf_delete")
        Else
            _Open = IIf(nRow.Item("syf_open"), 1, 0)
            _New = IIf(nRow.Item("syf_new"), 1, 0)
            _Delete = IIf(nRow.Item("syf_delete"), 1, 0)
        End If
        ' The security rule can only restrict: it turns 0 into 1 and never the reverse.
        If P_SecurityRule IsNot Nothing Then
            If _Open = 0 AndAlso Not P_SecurityRule.read Then _Open = 1
            If _New = 0 AndAlso Not P_SecurityRule.create Then _New = 1
            If _Delete = 0 AndAlso Not P_SecurityRule.delete Then _Delete = 1
        End If
        nRow = Nothing
        _InitialCaption = Text
        ' The trailing comma lets IndexOf find the last item too: "Código,Nombre" fills slots 0
        ' and 1, and slots 2–20 get "". Items beyond 21 are ignored.
        If headers <> "" Then headers = headers + ","
        ReDim _GrdHeaders(20)
        Hubogrid = False
        For n As Integer = 0 To 20
            pos = headers.IndexOf(",")
            If pos <> -1 Then
                _GrdHeaders(n) = headers.Substring(0, pos)
                ' Each header also becomes a choice in cbo_Cols, which FiltrarDatos matches
                ' against column captions.
                cbo_Cols.Items.Add(_GrdHeaders(n))
                headers = headers.Substring(pos + 1)
                Hubogrid = True
            Else
                _GrdHeaders(n) = ""
            End If
        Next
        If Hubogrid Then cbo_Cols.Text = _GrdHeaders(0)
        If styles <> "" Then styles = styles + ","
        ReDim _GrdColStyles(20)
        For n As Integer = 0 To 20
            pos = styles.IndexOf(",")
            If pos <> -1 Then
                _GrdColStyles(n) = styles.Substring(0, pos)
                styles = styles.Substring(pos + 1)
            Else
                _GrdColStyles(n) = ""
            End If
        Next
        If columnwidths <> "" Then columnwidths = columnwidths + ","
        ReDim _GrdColumnWidths(20)
        For n As Integer = 0 To 20
            pos = columnwidths.IndexOf(",")
            If pos <> -1 Then
                Try
                    ' The string is converted implicitly to Integer; non-numeric text throws and
                    ' is stored as 0.
                    _GrdColumnWidths(n) = columnwidths.Substring(0, pos)
                Catch ex As Exception
                    _GrdColumnWidths(n) = 0
                End Try
                columnwidths = columnwidths.Substring(pos + 1)
            Else
                _GrdColumnWidths(n) = 0
            End If
        Next
        ' Raised after the configuration is parsed and before the first load, so handlers can
        ' still change _SQL or the column arrays.
        RaiseEvent E_PreLoad()
        _SelectedId = 0
        M_GrdReset()
        ToolStrip1.Focus()
        txt_Buscar.Focus()
    End Sub

    Private Sub ET_F_Search_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps bt_Close outside the visible area on every resize.
        bt_Close.Left = Width + 100
    End Sub

    ''' <summary>
    ''' Adds a custom toolbar button; a name already present is ignored, and by default the button
    ''' goes just before bt_Cancel.
    ''' </summary>
    Public Sub M_AddToolStripButton(ByVal cName As String, ByVal cToolStripText As String, ByVal oImage As Bitmap, Optional ByVal ToolBarPosition As Integer = -1)
        If ToolStrip1.Items.ContainsKey(cName) Then Return
        Dim tlbrButton As New ToolStripButton
        tlbrButton.Name = cName
        tlbrButton.ToolTipText = cToolStripText
        tlbrButton.Image = oImage
        ' Magenta pixels in the image are drawn as transparent.
        tlbrButton.ImageTransparentColor = Color.Magenta
        AddHandler tlbrButton.Click, AddressOf ToolBar1_Button_Click
        If ToolBarPosition = -1 Then
            ToolBarPosition = ToolStrip1.Items.IndexOfKey("bt_Cancel")
        End If
        ToolStrip1.Items.Insert(ToolBarPosition, tlbrButton)
    End Sub
    ''' <summary>
    ''' Shared click handler for every button added by M_AddToolStripButton; it forwards the clicked
    ''' button through E_ToolStripButtonClick.
    ''' </summary>
    Public Sub ToolBar1_Button_Click(sender As Object, e As EventArgs)
        Dim tlBr As ToolStripButton = TryCast(sender, ToolStripButton)
        If tlBr IsNot Nothing Then
            RaiseEvent E_ToolStripButtonClick(tlBr)
        End If
    End Sub
End Class
