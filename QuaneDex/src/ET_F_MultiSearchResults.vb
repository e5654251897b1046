' Shows the rows returned by the parent search form's SQL in a FlexGrid and lets the user filter,
' open, create, delete, print and export them. On Load the form copies the SQL, access flags,
' column definitions and security rule from the ET_F_MultiSearch that opened it. Shown then runs
' M_GrdReset, which queries the data, builds column definitions when none were supplied, blanks
' empty dates, binds the grid and calls M_RefreshControls to enable the actions. Selecting a row
' stores its id from grid column 1, and open, new, delete, print and the grid hooks hand that id
' or this form back to the parent search form. The context menu items only forward to the matching
' toolbar handlers.
Option Explicit On
Imports TormeLio
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms
Imports TormeLio.ET_C_Grid

Public Class ET_F_MultiSearchResults
    Inherits ET_F_BaseClass

#Region "Const"
#End Region

#Region "Private Members"
    ''' <summary>
    ''' Query run by M_GrdReset on every refresh; copied from the parent search form in Load.
    ''' </summary>
    Private _SQL As String
    ''' <summary>
    ''' Header texts, widths and style codes are matched by position: element n-1 describes the
    ''' query column with ordinal n, because ordinal 0 is the id column.
    ''' </summary>
    Private _GrdHeaders() As String
    Private _GrdColumnStyles() As String
    Private _EditForm As String
    Private _SelectedId As Integer
    Private _GrdColumnWidths() As Integer

    ''' <summary>
    ''' Action flags taken from the parent search form in Load; Open is also narrowed by the
    ''' security rule's read right there. M_RefreshControls combines them with whether rows exist.
    ''' </summary>
    Private _Open As Boolean
    Private _New As Boolean
    Private _Delete As Boolean

    ''' <summary>
    ''' Set in Load; every toolbar, grid and property path that calls back to the parent relies on
    ''' Load having run first.
    ''' </summary>
    Private _ParentSearchForm As ET_F_MultiSearch
    Private _ReturnValue As String
    ''' <summary>
    ''' Reset to True before each print; the parent's M_PrintResults can set it False to skip the
    ''' default grid print.
    ''' </summary>
    Private _StartPrint As Boolean = True
    ''' <summary>
    ''' When empty, M_GrdReset builds one entry per query column after the first, using the header,
    ''' width and style arrays.
    ''' </summary>
    Private _GrdFields As List(Of GrdField)
    Private oWCFunctions As New TormeLio.ET_ControlsFunctions
#End Region

#Region "Public Members"
    Public Property P_StartPrint() As Boolean
        Get
            Return _StartPrint
        End Get
        Set(ByVal value As Boolean)
            _StartPrint = value
        End Set
    End Property

    ''' <summary>
    ''' Setting the value also writes it to the parent search form, so it is only usable after Load
    ''' has stored the parent.
    ''' </summary>
    Public Property P_ReturnValue() As String
        Get
            Return _ReturnValue
        End Get
        Set(ByVal value As String)
            _ReturnValue = value
            '// propagate
            _ParentSearchForm.P_ReturnValue = value
        End Set
    End Property

    Public ReadOnly Property P_SelectedId() As Integer
        Get
            Return _SelectedId
        End Get
    End Property

    Public Property P_EnabledDelete() As Boolean
        Get
            Return _Delete
        End Get
        Set(ByVal value As Boolean)
            _Delete = value
        End Set
    End Property
#End Region

#Region "Grid Context Menu"
    ''' <summary>
    ''' Each menu handler forwards to its toolbar handler with this form as sender, so both paths
    ''' share one behaviour.
    ''' </summary>
    Private Sub mn_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Open.Click
        Call bt_Open_Click(Me, e)
    End Sub
    Private Sub mn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_New.Click
        Call bt_New_Click(Me, e)
    End Sub
    Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Delete.Click
        Call bt_Delete_Click(Me, e)
    End Sub
    Private Sub mn_Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Excel.Click
        Call bt_Excel_Click(Me, e)
    End Sub
    Private Sub mn_Txt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Txt.Click
        Call bt_Txt_Click(Me, e)
    End Sub
    Private Sub mn_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Refresh.Click
        Call bt_Refresh_Click(Me, e)
    End Sub
    Private Sub mn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Print.Click
        Call bt_Print_Click(Me, e)
    End Sub
    Private Sub mn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Cancel.Click
        Call bt_Cancel_Click(Me, e)
    End Sub
#End Region

#Region "ToolBar Events"
    Private Sub bt_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Open.Click
        ' Opening needs both a selected row id and a named edit form; the parent's M_Open does the
        ' actual opening.
        If Me._SelectedId <> 0 And Me._EditForm <> "" Then
            Call Me._ParentSearchForm.M_Open(Me._SelectedId)
        End If
    End Sub

    Private Sub bt_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_New.Click
        If Me._EditForm <> "" Then
            Call Me._ParentSearchForm.M_New()
        End If
    End Sub

    ''' <summary>
    ''' A zero id means no row has been selected yet, so nothing is sent to the parent for deletion.
    ''' </summary>
    Private Sub bt_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Delete.Click
        If Me._SelectedId <> 0 Then
            Call Me._ParentSearchForm.M_Delete(Me._SelectedId)
        End If
    End Sub

    Private Sub bt_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Refresh.Click
        Call M_GrdReset()
    End Sub

    ''' <summary>
    ''' Exports the grid as displayed, using the application's Excel save mode.
    ''' </summary>
    Private Sub bt_Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Excel.Click
        Dim fwC As New ET_ControlsFunctions
        Call fwC.M_ExportGrdToExcel(Me.grd_Datos, Me.P_App.P_ExcelSaveMode, "")
    End Sub

    Private Sub bt_Txt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Txt.Click
        Dim op As New SaveFileDialog
        op.DefaultExt = "txt"
        op.Filter = "TXT (*.txt)|*.txt"
        If op.ShowDialog() = DialogResult.OK Then
            Try
                ' Semicolon separates columns and carriage return separates rows in the text file;
                ' errors during saving are shown as message 53 with the exception text.
                Me.grd_Datos.ClipSeparators = ";" + Chr(13)
                Me.grd_Datos.SaveGrid(op.FileName, FileFormatEnum.TextCustom, FileFlags.AsDisplayed, System.Text.Encoding.Default)
            Catch ex As Exception
                Call QuaneDexMsg.M_WinFormsMsg(53, ex.Message, "")
            End Try
        End If
        op = Nothing
    End Sub

    Private Sub bt_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Print.Click
        Dim _cWherePK As String = ""
        Dim _iNumRows As Integer
        Dim _iStep As Integer

        ' Row 0 is the header, so data rows run from 1 to Count-1. Column 1 of each row is joined
        ' into a comma list, e.g. ids 5, 7 and 9 give "5,7,9"; rows hidden by the text filter are
        ' still included.
        _iNumRows = Me.grd_Datos.Rows.Count - 1
        For _iStep = 1 To _iNumRows
            _cWherePK += Me.grd_Datos.GetData(_iStep, 1).ToString.Trim
            If _iStep < _iNumRows Then _cWherePK += ","
        Next

        ' The parent receives this form, the selected id and the id list; if it leaves
        ' P_StartPrint True, the grid is printed with preview and print dialogs using the window
        ' title.
        Me.P_StartPrint = True
        Call Me._ParentSearchForm.M_PrintResults(Me, Me._SelectedId, _cWherePK)
        If Me.P_StartPrint Then
            Call Me.grd_Datos.PrintGrid(Me.Text, PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.ShowPrintDialog, Me.Text, "")
        End If

    End Sub

    Private Sub bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Cancel.Click
        Call Me.Close()
    End Sub


    Private Sub bt_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Close.Click
        Call Me.Close()
    End Sub
#End Region

#Region "Grid Events"
    Private Sub grd_Datos_AfterRowColChange(ByVal sender As Object, ByVal e As RangeEventArgs) Handles grd_Datos.AfterRowColChange
        Dim _CurRow As Integer = Me.grd_Datos.RowSel

        ' Needs more than the fixed column, and a row between 1 and Count-1, so selecting the
        ' header or an unbound grid leaves the stored id unchanged.
        If Me.grd_Datos.Cols.Count > 1 Then
            If _CurRow > 0 AndAlso _CurRow < Me.grd_Datos.Rows.Count Then
                ' Grid column 1 is read as the row id, the same column Print collects and
                ' M_GrdReset reads after binding.
                Me._SelectedId = CType(Me.grd_Datos.GetData(_CurRow, 1), Integer)
                Call Me._ParentSearchForm.M_GridRowColChange()
            End If
        End If
    End Sub

    Private Sub grd_Datos_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles grd_Datos.AfterSort
        Call Me._ParentSearchForm.M_GridAfterSort()
    End Sub

    Private Sub grd_Datos_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grd_Datos.DoubleClick
        ' Double-click goes through the Open button, so it obeys the same enabled state and
        ' checks.
        bt_Open.PerformClick()
    End Sub
#End Region

#Region "Filter Functions"
    Private Sub bt_Find_Click(sender As Object, e As EventArgs) Handles bt_Find.Click
        Call FiltrarDatos()
    End Sub
    ''' <summary>
    ''' Hides grid rows whose cell in the chosen column does not contain the search text, ignoring
    ''' case, and shows the visible count in lbl_Elementos.
    ''' </summary>
    Private Sub FiltrarDatos()
        Dim _frmParent As ET_F_Main = CType(Me.MdiParent, ET_F_Main)
        Dim _Rows As Integer = Me.grd_Datos.Rows.Count
        Dim _text As String
        Dim _cent As String
        Dim _Col As Integer
        Dim _Visible As Boolean
        Dim _Coinc As Integer

        Me.grd_Datos.Redraw = False
        _frmParent.M_BarMessage("Buscando ...")

        _text = Me.cbo_Cols.Text.Trim()
        _cent = Me.txt_Buscar.Text.Trim.ToUpper

        ' Column 0 is kept when the combo is empty or no caption matches.
        _Col = 0
        If _text <> "" Then
            'Buscar Columna
            For _cont As Integer = 0 To Me.grd_Datos.Cols.Count - 1
                ' Captions are compared after trimming; the first matching column wins.
                If Me.grd_Datos.Cols(_cont).Caption.Trim = _text Then
                    _Col = _cont
                    Exit For
                End If
            Next
        End If

        _Coinc = 0
        '// Linea 1 corresponde con la cabecera
        For _cont As Integer = 1 To _Rows - 1
            _Visible = True

            If _cent <> "" Then
                ' Both sides are upper-cased, so searching "ana" matches a cell "Mariana". An
                ' empty search text leaves every row visible.
                If Me.grd_Datos(_cont, _Col).ToString.Trim.ToUpper.IndexOf(_cent) < 0 Then
                    _Visible = False
                End If
            End If

            Me.grd_Datos.Rows(_cont).Visible = _Visible
            If _Visible Then
                _Coinc = _Coinc + 1
            End If
        Next

        Me.grd_Datos.Redraw = True
        ' Label text is its Tag prefix followed by the match count and two spaces.
        Me.lbl_Elementos.Text = Me.lbl_Elementos.Tag.ToString + _Coinc.ToString + "  "

        _frmParent.M_BarMessage("")

    End Sub
#End Region

#Region "Functions"
    ''' <summary>
    ''' Reloads the grid from _SQL. The parent's M_GridBeforeReset runs only after a successful
    ''' query, and M_GridAfterReset runs last, after the buttons are refreshed.
    ''' </summary>
    Public Sub M_GrdReset()
        Dim _FromStatus As Boolean
        Dim frmParent As ET_F_Main = Nothing

        ' The status-bar message is shown only when hosted in an MDI parent; _FromStatus remembers
        ' this so the message is cleared on both exit paths.
        If Me.MdiParent IsNot Nothing Then
            frmParent = CType(Me.MdiParent, ET_F_Main)
            frmParent.M_BarMessage("Buscando Datos ...")
            _FromStatus = True
        End If      '// Si se quiere poner el texto el Status Bar

        With Me.grd_Datos
            .DataSource = Nothing
            .Redraw = False
            ' Unbinding and shrinking to one row and one column empties the grid before the new
            ' query result is loaded.
            .Clear(ClearFlags.All)
            .Cols.Count = 1                                 '// Para que libere en RAM la información
            .Rows.Count = 1

            Me.P_TmpTable = New System.Data.DataTable
            Me.P_TmpTable = Me.P_Data.M_DBSQLExec(Me._SQL, "SQLRESULT", False, False, Nothing)

            ' A Nothing table is treated as a failed query: message 9 shows the SQL and the data
            ' layer's error, redraw is restored and the method stops before any hook.
            If Me.P_TmpTable Is Nothing Then
                Call QuaneDexMsg.M_WinFormsMsg(9, Me._SQL, Me.P_Data.P_ErrorDescription)
                If _FromStatus Then frmParent.M_BarMessage(String.Empty)
                .Redraw = True
                Exit Sub
            End If
        End With

        Call Me._ParentSearchForm.M_GridBeforeReset()

        '// Autogeneración de columnas del Grid
        '//////////////////////////////////////

        If Me._GrdFields Is Nothing OrElse Me._GrdFields.Count = 0 Then
            ' Column definitions are built only once; on later refreshes the existing list is
            ' reused.
            If Me._GrdFields Is Nothing Then Me._GrdFields = New List(Of GrdField)
            '// Cabeceras 
            Dim nColumnStyles As Integer = 0
            If Me._GrdColumnStyles IsNot Nothing Then nColumnStyles = Me._GrdColumnStyles.Length
            Dim nHeadersText As Integer = 0
            If Me._GrdHeaders IsNot Nothing Then nHeadersText = Me._GrdHeaders.Length
            Dim nColumnWidth As Integer = 0
            If Me._GrdColumnWidths IsNot Nothing Then nColumnWidth = Me._GrdColumnWidths.Length

            For Each _col As System.Data.DataColumn In Me.P_TmpTable.Columns
                ' Ordinal 0 is skipped because that column is handed to the grid as the id column
                ' through P_GrdIdColumn below.
                If _col.Ordinal > 0 Then
                    Dim _HeaderText As String
                    Dim _ColumnWidth As Short
                    Dim _ColumnStyle As String
                    Dim _AllowEdit As Boolean
                    Dim _cFormat As String
                    Dim _GrdType As GrdField.TiposGrid
                    Dim _IsVisible As Boolean

                    '//Text
                    If nHeadersText >= _col.Ordinal Then
                        _HeaderText = Me._GrdHeaders(_col.Ordinal - 1)
                    Else
                        _HeaderText = String.Empty
                    End If

                    '//Size
                    If nColumnWidth >= _col.Ordinal Then
                        _ColumnWidth = CType(Me._GrdColumnWidths(_col.Ordinal - 1), Short)
                    Else
                        _ColumnWidth = 80
                    End If

                    '//Style
                    If nColumnStyles >= _col.Ordinal Then
                        _ColumnStyle = Me._GrdColumnStyles(_col.Ordinal - 1)
                    Else
                        _ColumnStyle = String.Empty
                    End If

                    '// 1: Mayuscula 0: no editable
                    If _ColumnStyle.Length > 0 Then
                        _AllowEdit = Char.IsUpper(_ColumnStyle(0))
                    Else
                        _AllowEdit = False
                    End If

                    '//Set Accesible by Security
                    _GrdType = oWCFunctions.M_GrdGetMyType(_ColumnStyle)
                    ' Only the exact style "I" hides the column.
                    _IsVisible = Not _ColumnStyle.Equals("I")

                    '// Format
                    Select Case _GrdType
                        Case GrdField.TiposGrid.TipoDecimal : _cFormat = "##,###,###,##0.00"
                        Case GrdField.TiposGrid.TipoInteger : _cFormat = "##,###,###,##0"
                        Case GrdField.TiposGrid.TipoDate : _cFormat = "dd/MM/yyyy"
                        Case GrdField.TiposGrid.TipoDateTime : _cFormat = "dd/MM/yyyy HH:mm"
                        Case GrdField.TiposGrid.TipoDateTimeSeconds : _cFormat = "dd/MM/yyyy HH:mm:ss"
                        Case Else : _cFormat = String.Empty
                    End Select


                    Me._GrdFields.Add(New GrdField With {.Caption = _HeaderText, .Field = _col.ColumnName, .Format = _cFormat, .Width = _ColumnWidth, _
                                                         .AllowEdit = _AllowEdit, .DataType = _GrdType, .IsVisible = _IsVisible})
                End If
            Next 'Columns
        End If

        ' Load fills the combo from the header array; captions from the built fields are used only
        ' when that left it empty.
        If Me.cbo_Cols.Items.Count = 0 Then
            For Each _Field As GrdField In Me._GrdFields
                Me.cbo_Cols.Items.Add(_Field.Caption)
            Next
        End If

        '// Grid ON
        '///////////
        '// Pasamos el Grid Vista o Tabla
        Dim _HasDateColumns As Boolean
        For Each _Field As GrdField In Me._GrdFields
            If _Field.Width > 10 Then
                Exit For
            End If
        Next
        '// Columnas Fecha (Eliminar el 01-01-1900)
        Dim nDateColumnsList As New List(Of Integer)
        ' Date columns whose value equals the data layer's empty date are set to DBNull, so those
        ' cells show blank.
        For Each col As System.Data.DataColumn In Me.P_TmpTable.Columns
            If col.DataType Is GetType(Date) Then
                nDateColumnsList.Add(col.Ordinal)
                _HasDateColumns = True
            End If
        Next
        '// quitar 01-01-1900
        If _HasDateColumns Then
            For Each row As System.Data.DataRow In Me.P_TmpTable.Rows
                For Each iColPos As Integer In nDateColumnsList
                    If row.Item(iColPos).Equals(Me.P_Data.P_EmptyDate) Then
                        row.Item(iColPos) = DBNull.Value
                    End If
                Next
            Next
        End If

        Dim _GrdConfig As New GrdConfig With {.AutoResize = False}
        _GrdConfig.P_GrdIdColumn = Me.P_TmpTable.Columns(0).ColumnName

        With Me.grd_Datos
            ' The grid's own column filtering replaces the text search, so the search controls are
            ' hidden.
            .AllowFiltering = True
            Me.lbl_Buscar.Visible = False
            Me.lbl_BuscarEn.Visible = False
            Me.cbo_Cols.Visible = False
            Me.txt_Buscar.Visible = False
            Me.bt_Find.Visible = False
            Me.oWCFunctions.M_GrdReset2(Me.grd_Datos, Me.P_TmpTable, Me._GrdFields, _GrdConfig)

            ' Rows start sorted ascending by grid column 2.
            .Sort(SortFlags.Ascending, 2)
            .ExtendLastCol = True
            .DrawMode = DrawModeEnum.OwnerDraw
            .Rows(0).TextAlign = TextAlignEnum.CenterCenter

            .Redraw = True

            ' Count excludes header row 0.
            Me.lbl_Elementos.Text = Me.lbl_Elementos.Tag.ToString() + (Me.grd_Datos.Rows.Count - 1).ToString + Space(2)

            ' The stored id is refreshed from the current selection when the query returned rows;
            ' otherwise the previous value stays.
            If Me.P_TmpTable.Rows.Count > 0 Then
                If Me.grd_Datos.RowSel > 0 Then
                    Me._SelectedId = CInt(Me.grd_Datos.GetData(Me.grd_Datos.RowSel, 1))
                End If
            End If


        End With

        Call Me.M_RefreshControls()
        Call Me._ParentSearchForm.M_GridAfterReset()

        If _FromStatus Then frmParent.M_BarMessage(String.Empty)
    End Sub

    ''' <summary>
    ''' Requires P_TmpTable to be set, as M_GrdReset does before calling it. Each action needs rows
    ''' plus its flag, then the security rule can only further disable it: Excel and text export
    ''' follow the print right. Menu items then copy the button states.
    ''' </summary>
    Public Sub M_RefreshControls()
        Dim _HasRows As Boolean = (Me.P_TmpTable.Rows.Count > 0)   '// Hay registros

        Me.bt_Open.Enabled = _HasRows And Me._Open
        Me.bt_New.Enabled = Me._New

        '// Habilitar delete y save para que propage a "save" del frame de mantenimiento.
        Me.bt_Delete.Enabled = _HasRows And Me._Delete

        '// Funcionalidad extra del Grid.
        Me.bt_Print.Enabled = _HasRows
        Me.bt_Excel.Enabled = _HasRows
        Me.bt_Txt.Enabled = _HasRows

        If Me.P_ParentForm.P_SecurityRule IsNot Nothing Then
            Me.bt_New.Enabled = Me.bt_New.Enabled And Me.P_ParentForm.P_SecurityRule.create
            Me.bt_Delete.Enabled = Me.bt_Delete.Enabled And Me.P_ParentForm.P_SecurityRule.delete
            Me.bt_Print.Enabled = Me.bt_Print.Enabled And Me.P_ParentForm.P_SecurityRule.print
            Me.bt_Excel.Enabled = Me.bt_Excel.Enabled And Me.P_ParentForm.P_SecurityRule.print
            Me.bt_Txt.Enabled = Me.bt_Txt.Enabled And Me.P_ParentForm.P_SecurityRule.print
        End If

        Me.mn_Open.Enabled = Me.bt_Open.Enabled
        Me.mn_New.Enabled = Me.bt_New.Enabled
        Me.mn_Delete.Enabled = Me.bt_Delete.Enabled

        Me.mn_Print.Enabled = Me.bt_Print.Enabled
        Me.mn_Excel.Enabled = Me.bt_Excel.Enabled
        Me.mn_Txt.Enabled = Me.bt_Txt.Enabled
    End Sub

#End Region

#Region "Own Grid Functions"
    ''' <summary>
    ''' The base class print event takes the same path as the toolbar Print button.
    ''' </summary>
    Private Sub ET_F_MultiSearchResults_E_Print() Handles Me.E_Print
        Call bt_Print_Click(Me, EventArgs.Empty)
    End Sub
    '//
    Private Sub ET_F_MultiSearchResults_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after Load, so the parent, SQL and column settings are in place before the
        ' first query.
        Call M_GrdReset()
    End Sub
    '//
    Private Sub ET_F_MultiSearchResults_E_WndActivated(ByVal nWindowState As Integer) Handles Me.E_WndActivated
        ' On activation keyboard focus returns to the grid.
        Me.grd_Datos.Focus()
    End Sub
    Private Sub ET_F_MultiSearchResults_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '// Control del Numero de Copias Existentes ( Form en Mem )
        Dim mNumCopies As New Random
        Dim mNumElement As Integer
        ' Random.Next gives a non-negative integer appended to the form name, so copies of this
        ' form open at the same time are very likely to have distinct names.
        mNumElement = mNumCopies.Next
        Me.Name = Me.Name + mNumElement.ToString

        '// Formateos
        Me.BackColor = Me.P_UsrCgf.P_ColorBCFrm                                       '// BackColor de los frames
        Me.grd_Datos.Styles.Normal.ForeColor = Me.P_UsrCgf.P_ColorFCLbl
        '// Definición del Form de Mantenimiento en Uso
        Dim _ParentSearchForm As ET_F_MultiSearch = CType(Me.P_ParentForm, ET_F_MultiSearch)
        ' Stored before anything else reads it; the properties and button handlers all call
        ' through this reference.
        Me._ParentSearchForm = _ParentSearchForm    '// Guardar el Form de Mantenimiento
        ' The results form takes its SQL, rights, fields and headers from the search form that
        ' opened it.
        Me._SQL = _ParentSearchForm.P_SQL

        Me._Open = _ParentSearchForm.P_EnabledOpen
        Me._New = _ParentSearchForm.P_EnabledNew
        Me._Delete = _ParentSearchForm.P_EnabledDelete

        Me._GrdFields = _ParentSearchForm.P_GrdFields
        '// Cargo las propiedades del Grid
        Me._GrdColumnWidths = _ParentSearchForm.P_GrdColumnWidths
        Me._GrdHeaders = _ParentSearchForm.P_GrdHeaders
        Me._GrdColumnStyles = _ParentSearchForm.P_GrdColumnStyles

        Me._EditForm = _ParentSearchForm.P_EditForm

        Me.P_OkToPrint = _ParentSearchForm.P_OkToPrint
        '// Titulo del Formulario
        Me.Text = _ParentSearchForm.Text + " (Resultados)"
        '// Definición de Seguridad
        Me.P_SecurityId = _ParentSearchForm.P_SecurityId
        Me.P_SecurityRule = _ParentSearchForm.P_SecurityRule      '// Objeto con la fila de Seguridad
        If Me.P_SecurityRule IsNot Nothing Then
            ' Open is allowed only if both the search form and the security rule's read right
            ' permit it.
            Me._Open = Me._Open AndAlso Me.P_SecurityRule.read
            If Me._New AndAlso Me.P_SecurityRule.create Then Me._New = True
            If Me._Delete AndAlso Me.P_SecurityRule.delete Then Me._Delete = True
        End If

        Call Me.M_Maximize()  '// Full-Screen
        '//Poblamos el combo que nos permite filtrar la información del grid
        Dim i As Integer
        Dim nNumCol As Integer

        nNumCol = 0
        If Me._GrdHeaders IsNot Nothing Then nNumCol = Me._GrdHeaders.Length
        ' The filter combo lists the supplied headers, and the first one is preselected as the
        ' search column.
        For i = 0 To nNumCol - 1
            Me.cbo_Cols.Items.Add(Me._GrdHeaders(i))
        Next

        If nNumCol <> 0 Then
            cbo_Cols.Text = _GrdHeaders(0)
        End If

        ' No row is selected until the grid reports a row change or M_GrdReset reads the current
        ' row.
        Me._SelectedId = 0  '//Inicializamos a cero
    End Sub

    Private Sub ET_F_MultiSearchResults_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' On every resize the close button is placed past the form's right edge, so it stays out
        ' of the visible area.
        Me.bt_Close.Left = Me.Width + 100
    End Sub

    ''' <summary>
    ''' Adds a button only when no item with that name exists, so repeated calls are ignored.
    ''' Without a position it is inserted at bt_Cancel's MergeIndex; magenta pixels in the image are
    ''' drawn transparent.
    ''' </summary>
    Public Sub M_AddToolStripButton(ByVal cName As String, ByVal cToolStripText As String, ByVal oImage As Bitmap, Optional ByVal IndexInsertPosition As Integer = -1)
        Dim _cBTN As ToolStripButton

        If Not Me.ToolStrip1.Items.ContainsKey(cName) Then
            _cBTN = New ToolStripButton
            _cBTN.Name = cName
            _cBTN.ToolTipText = cToolStripText
            _cBTN.Image = oImage
            _cBTN.ImageTransparentColor = Color.Magenta
            AddHandler _cBTN.Click, AddressOf Me.ToolBar1_Button_Click
            If IndexInsertPosition = -1 Then IndexInsertPosition = Me.bt_Cancel.MergeIndex
            Me.ToolStrip1.Items.Insert(IndexInsertPosition, _cBTN)
        End If
    End Sub

    Private Sub ToolBar1_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim bt As ToolStripButton = TryCast(sender, ToolStripButton)
        If bt IsNot Nothing Then
            ' Clicks on added buttons go to the parent search form together with this results
            ' form.
            Me._ParentSearchForm._ToolStripButtonClick(bt, Me)
        End If
    End Sub
#End Region

End Class
