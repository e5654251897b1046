' A user control that puts a FlexGrid (grd_Datos) under a toolbar and menu, for opening, creating,
' deleting or recalling, and exporting the records of one table. The grid is filled from a
' DataTable in one of two ways: M_GrdReset finds it by name in the parent form's DataSet and uses
' the P_GrdColumns/P_GrdHeaders/P_GrdColumnStyles arrays, while M_GrdReset2 takes it directly and
' uses P_GrdFields. Both paths build _GrdColOrder and then call M_GrdRefresh, which copies the
' rows, restores the selection through M_ActualizaSelectedID and enables the commands by row
' count. Grid column 1 holds the record id and, in the named-table path, column 2 holds the
' Q_Deleted flag. Row changes keep P_CurrentRow and P_SelectedId current, and the command handlers
' act on P_SelectedId. Before acting they raise veto events (E_OkToOpen, E_OkToNew, E_OkToDelete,
' E_ControlValid), whose handlers can set the matching P_ flag to False to stop the action.
Imports C1.Win.C1FlexGrid
Imports System.ComponentModel
Imports ET_SysCfg

''' <summary>
''' Shows the standard list box icon for this control in the designer toolbox.
''' </summary>
<ToolboxBitmap(GetType(System.Windows.Forms.ListBox))> _
Public Class ET_C_GridCmd
    Inherits ET_C_BaseControl

    ''' <summary>
    ''' Id of the selected record, read from grid column 1. A value of 0 means no record, and the
    ''' open and delete commands do nothing while it is 0.
    ''' </summary>
    Private _SelectedId As Integer = 0
    ''' <summary>
    ''' Permission behind P_EnabledNew. M_GrdRefresh copies it straight to the New button and menu
    ''' item, whereas Open and Delete also need at least one row.
    ''' </summary>
    Private _New As Boolean = True
    Private _Open As Boolean = True
    Private _Delete As Boolean = True
    ''' <summary>
    ''' True when the loaded table has a Q_Deleted column. This switches the delete command into
    ''' mark/recall mode, and in M_GrdReset it adds the hidden flag column at grid index 2.
    ''' </summary>
    Private _DeletedColumn As Boolean
    ''' <summary>
    ''' When true, Load adds this control to the parent form's _GrdsToRefresh array.
    ''' </summary>
    Private _AutoRefresh As Boolean = True
    ''' <summary>
    ''' Holds, for each displayed column in order, the index of its source column in the DataTable.
    ''' Both reset methods build it, and M_GrdRefresh reads each cell through it.
    ''' </summary>
    Private _GrdColOrder() As Integer
    Private _GrdColumnWidths() As Integer
    ''' <summary>
    ''' Grid row last handled as the selection. A value of -1 makes M_ActualizaSelectedID pick the
    ''' first data row after a reset.
    ''' </summary>
    Private _CurrentRow As Integer
    ''' <summary>
    ''' Absolute grid column indexes that show images. They pair by position with _GrdImageList, so
    ''' index i uses list i.
    ''' </summary>
    Private _GrdColumnImages() As Integer
    ''' <summary>
    ''' Extra string arguments passed to the edit form after the id. Only counts from zero to five
    ''' lead to a form being opened.
    ''' </summary>
    Private _EditFormParameters() As String
    Private _EditForm As String
    Private _EditFormAssembly As String
    Private _GrdCaption As String
    Private _GrdIdColumn As String
    Private _GrdColumns() As String
    Private _GrdHeaders() As String
    ''' <summary>
    ''' One style code per data column, in the order of P_GrdColumns; for example "N" is an editable
    ''' integer column and "t" is a read-only text column.
    ''' </summary>
    Private _GrdColumnStyles() As String
    ''' <summary>
    ''' Name of a second table whose row with the same id is deleted or recalled together with the
    ''' main row.
    ''' </summary>
    Private _DBGrdTableTransac As String
    ''' <summary>
    ''' Name of the table in the parent DataSet. When it is set, M_GrdRefresh reads that table even
    ''' if a DataTable is passed in.
    ''' </summary>
    Private _GrdTable As String = String.Empty
    Private _AllowSorting As Boolean = True
    Private _AllowColDragging As Boolean = True

    ''' <summary>
    ''' Veto flags. Each one is set True just before its event, so a handler only has to set it
    ''' False to stop the action.
    ''' </summary>
    Private _ValidOk As Boolean
    Private _OkToDelete As Boolean
    Private _OkToOpen As Boolean
    Private _OkToNew As Boolean
    Private _IgnoreUpdates As Boolean
    ''' <summary>
    ''' Cell text captured in BeforeEdit as a String. AfterEdit compares the new text against it and
    ''' restores it if validation fails.
    ''' </summary>
    Private _CurrentValue As Object
    Private _GrdImageList() As ImageList

    ''' <summary>
    ''' Field definitions used by M_GrdReset2, and by the design-time preview when the list is not
    ''' empty.
    ''' </summary>
    Private _GrdFields As New List(Of ET_C_Grid.GrdField)

    Public Property P_EditFormAssembly() As String
        Get
            Return _EditFormAssembly
        End Get
        Set(ByVal value As String)
            _EditFormAssembly = value
        End Set
    End Property

    Public Property P_IgnoreUpdates() As Boolean
        Get
            Return _IgnoreUpdates
        End Get
        Set(ByVal value As Boolean)
            _IgnoreUpdates = value
        End Set
    End Property

    Public Property P_GrdImageList() As ImageList()
        Get
            Return _GrdImageList
        End Get
        Set(ByVal value As ImageList())
            _GrdImageList = value
        End Set
    End Property

    Public Property P_GrdColumnImages() As Integer()
        Get
            Return _GrdColumnImages
        End Get
        Set(ByVal value As Integer())
            _GrdColumnImages = value
        End Set
    End Property

    Public Property P_AllowColDragging() As Boolean
        Get
            Return _AllowColDragging
        End Get
        Set(ByVal value As Boolean)
            _AllowColDragging = value
        End Set
    End Property

    Public Property P_CurrentRow() As Integer
        Get
            Return _CurrentRow
        End Get
        Set(ByVal value As Integer)
            _CurrentRow = value
        End Set
    End Property

    Public Property P_EditFormParameters() As String()
        Get
            Return _EditFormParameters
        End Get
        Set(ByVal value As String())
            _EditFormParameters = value
        End Set
    End Property

    Public Property P_OkToOpen() As Boolean
        Get
            Return _OkToOpen
        End Get
        Set(ByVal value As Boolean)
            _OkToOpen = value
        End Set
    End Property

    Public Property P_OkToNew() As Boolean
        Get
            Return _OkToNew
        End Get
        Set(ByVal value As Boolean)
            _OkToNew = value
        End Set
    End Property

    Public Property P_OkToDelete() As Boolean
        Get
            Return _OkToDelete
        End Get
        Set(ByVal value As Boolean)
            _OkToDelete = value
        End Set
    End Property

    Public Property P_ValidOk() As Boolean
        Get
            Return _ValidOk
        End Get
        Set(ByVal value As Boolean)
            _ValidOk = value
        End Set
    End Property

    Public Property P_AllowSorting() As Boolean
        Get
            Return _AllowSorting
        End Get
        Set(ByVal value As Boolean)
            _AllowSorting = value
        End Set
    End Property

    Public Property P_AutoRefresh() As Boolean
        Get
            Return _AutoRefresh
        End Get
        Set(ByVal value As Boolean)
            _AutoRefresh = value
        End Set
    End Property

    Public Property P_GrdColumnStyles() As String()
        Get
            Return _GrdColumnStyles
        End Get
        Set(ByVal value As String())
            _GrdColumnStyles = value
        End Set
    End Property

    Public Property P_EnabledNew() As Boolean
        Get
            Return _New
        End Get
        Set(ByVal value As Boolean)
            _New = value
            ' The button and the context menu item are switched together so that both entry points
            ' agree with the flag.
            bt_New.Enabled = value
            mn_New.Enabled = value
        End Set
    End Property

    Public Property P_EnabledOpen() As Boolean
        Get
            Return _Open
        End Get
        Set(ByVal value As Boolean)
            _Open = value
            ' Menu and button are kept in step. M_GrdRefresh later combines this flag with the row
            ' count.
            bt_Open.Enabled = value
            mn_Open.Enabled = value
        End Set
    End Property

    Public Property P_EnabledDelete() As Boolean
        Get
            Return _Delete
        End Get
        Set(ByVal value As Boolean)
            _Delete = value
            ' The bt_delete_Click check on bt_delete.Enabled means that turning this off also
            ' blocks the menu and F4 paths.
            bt_delete.Enabled = value
            mn_Delete.Enabled = value
        End Set
    End Property

    Public Property P_GrdCaption() As String
        Get
            Return _GrdCaption
        End Get
        Set(ByVal value As String)
            _GrdCaption = value
        End Set
    End Property

    Public Property P_SelectedId() As Integer
        Get
            Return _SelectedId
        End Get
        Set(ByVal value As Integer)
            _SelectedId = value
        End Set
    End Property

    Public Property P_EditForm() As String
        Get
            Return _EditForm
        End Get
        Set(ByVal value As String)
            _EditForm = value
        End Set
    End Property

    Public Property P_GrdTable() As String
        Get
            Return _GrdTable
        End Get
        Set(ByVal value As String)
            _GrdTable = value
        End Set
    End Property

    Public Property P_DBGrdTableTransac() As String
        Get
            Return _DBGrdTableTransac
        End Get
        Set(ByVal value As String)
            _DBGrdTableTransac = value
        End Set
    End Property

    Public Property P_GrdIdColumn() As String
        Get
            Return _GrdIdColumn
        End Get
        Set(ByVal value As String)
            _GrdIdColumn = value
        End Set
    End Property

    Public Property P_GrdColumns() As String()
        Get
            Return _GrdColumns
        End Get
        Set(ByVal value As String())
            _GrdColumns = value
        End Set
    End Property

    Public Property P_GrdHeaders() As String()
        Get
            Return _GrdHeaders
        End Get
        Set(ByVal value As String())
            _GrdHeaders = value
            ' Runs the design-mode preview again so that new headers appear in the designer at
            ' once. At run time the handler does nothing.
            ET_C_GridCmd_VisibleChanged(Nothing, Nothing)
        End Set
    End Property

    Public Property P_GrdColumnWidths() As Integer()
        Get
            Return _GrdColumnWidths
        End Get
        Set(ByVal value As Integer())
            _GrdColumnWidths = value
        End Set
    End Property

    ''' <summary>
    ''' Content serialization makes the designer write out each GrdField in the list rather than
    ''' only the list reference.
    ''' </summary>
    <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), _
     Description("Lista columnas a mostrar."), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public Property P_GrdFields() As List(Of ET_C_Grid.GrdField)
        Get
            Return _GrdFields
        End Get
        Set(ByVal value As List(Of ET_C_Grid.GrdField))
            _GrdFields = value
        End Set
    End Property

    'Declaracion eventos
    Public Event E_Delete(ByVal nId As Integer)
    Public Event E_Recall(ByVal nId As Integer)
    Public Event E_GrdRefresh()
    ''' <summary>
    ''' Handlers can set P_OkToDelete to False to stop the deletion. E_OkToOpen, E_OkToNew and
    ''' E_ControlValid follow the same pattern with their own flags.
    ''' </summary>
    Public Event E_OkToDelete(ByVal nId As Integer)
    Public Event E_ControlValid(ByVal nRow As Integer, ByVal nCol As Integer, ByVal cValue As String)
    Public Event E_ControlChange(ByVal nRow As Integer, ByVal nCol As Integer, ByVal cValue As String)
    Public Event E_RowChange()
    Public Event E_GrdRowAdded()
    Public Event E_GrdDataRefresh()
    Public Event E_GrdRowDeleted()
    Public Event E_GrdAfterEdit()
    Public Event E_OkToOpen(ByVal nId As Integer)
    Public Event E_OkToNew()
    Public Event E_OkToNew2(ByVal sender As Object)
    Public Event E_GrdBeforeEdit(ByVal sender As Object, ByVal e As RowColEventArgs)
    Public Event E_GrdMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event E_SetUp()
    Public Event E_StyleChanged()

    ''' <summary>
    ''' Exports the grid through ET_ControlsFunctions using the save mode of the parent form's
    ''' application object. TryCast yields Nothing for any other parent, and the mode then stays 0.
    ''' </summary>
    Public Sub M_Excel()
        Dim nExcelSaveMode As Short = 0
        Dim oParentForm As QuaneDex.ET_F_BaseClass

        oParentForm = TryCast(ParentForm, QuaneDex.ET_F_BaseClass)
        If Not oParentForm Is Nothing Then
            nExcelSaveMode = oParentForm.P_App.P_ExcelSaveMode
        End If
        With New ET_ControlsFunctions
            .M_ExportGrdToExcel(Me.grd_Datos, nExcelSaveMode)
        End With

    End Sub
    Public Sub M_Txt()
        Dim dlgSave As New SaveFileDialog()

        With dlgSave
            .DefaultExt = "txt"
            .Filter = "TXT (*.txt)|*.txt"
            If .ShowDialog = DialogResult.OK Then
                Try
                    ' In FlexGrid ClipSeparators, the first character separates columns and the
                    ' second separates rows. Each row is therefore written as semicolon-separated
                    ' cells ending in a carriage return.
                    Me.grd_Datos.ClipSeparators = ";" & vbCr
                    ' AsDisplayed writes the formatted text shown in the cells rather than the raw
                    ' values, and Encoding.Default uses the system's ANSI code page.
                    Me.grd_Datos.SaveGrid(.FileName, FileFormatEnum.TextCustom, FileFlags.AsDisplayed, System.Text.Encoding.Default)
                Catch oExc As Exception
                    ' Any write error is reported as message 53 with the exception text. The
                    ' separator change above stays on the grid.
                    M_WinControlsMsg(53, oExc.Message)
                End Try
            End If
        End With
    End Sub
    Public Sub M_Print()

        ' Uses the control's Text as both the document name and the page header, scales to the
        ' page width and opens the preview dialog first.
        Me.grd_Datos.PrintGrid(Me.Text, PrintGridFlags.FitToPageWidth Or PrintGridFlags.ShowPreviewDialog, Me.Text, "")

    End Sub

    ''' <summary>
    ''' Applies a named cell style to one row or, with the default -1, to every row. Each column's
    ''' Format is kept as it was before the call.
    ''' </summary>
    Public Sub M_SetStyle(ByVal cStyleName As String, Optional ByVal nRow As Integer = -1)
        Dim nCols As Integer
        Dim aFormats() As String
        Dim nLastRow As Integer
        Dim nCol As Integer


        nCols = grd_Datos.Cols.Count
        ' ReDim with nCols creates nCols+1 slots; only the first nCols are used.
        ReDim aFormats(nCols)
        'Grabamos los formatos para que no se alteren
        For nCol = 0 To nCols - 1
            aFormats(nCol) = grd_Datos.Cols(nCol).Format
        Next

        'Para no pasar por aqui y evitarnos controles
        If nRow = -1 Then
            'Recorremos todas las lineas
            nLastRow = grd_Datos.Rows.Count
            ' Each row index goes through _SetStyle, which skips cells whose style cannot be set.
            For nRow = 0 To nLastRow
                _SetStyle(cStyleName, nRow)
            Next
        Else
            _SetStyle(cStyleName, nRow)
        End If

        'Refrescamos los formatos
        For nCol = 0 To nCols - 1
            ' Writing the saved formats back after the styling pass leaves every column's number
            ' and date format as it was.
            grd_Datos.Cols(nCol).Format = aFormats(nCol)
        Next
    End Sub

    ''' <summary>
    ''' Sets the style on every cell of the row from column 1 onward, leaving column 0 alone. Errors
    ''' are caught per cell, so one failing cell does not stop the rest of the row.
    ''' </summary>
    Private Sub _SetStyle(ByVal cStyleName As String, ByVal nRow As Integer)
        Dim nLastCol As Integer
        Dim nCol As Integer

        'Recorremos todas las columnas del grid
        nLastCol = grd_Datos.Cols.Count - 1

        For nCol = 1 To nLastCol
            Try
                grd_Datos.SetCellStyle(nRow, nCol, cStyleName)
            Catch ex As Exception
                'Hacemos como que no hemos visto nada
            End Try
        Next

    End Sub

    Private Sub bt_Excel_Click(sender As Object, e As EventArgs) Handles bt_Excel.Click
        M_Excel()
    End Sub

    Private Sub bt_Txt_Click(sender As Object, e As EventArgs) Handles bt_Txt.Click
        M_Txt()
    End Sub

    ''' <summary>
    ''' Opens the edit form for P_SelectedId through the parent application's M_App_DoForm. The menu
    ''' item, a double-click and M_Open all end up here.
    ''' </summary>
    Private Sub bt_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_Open.Click
        Dim oParentForm As QuaneDex.ET_F_BaseClass

        ' DirectCast throws InvalidCastException here, before the id check, if the parent form is
        ' not an ET_F_BaseClass.
        oParentForm = DirectCast(ParentForm, QuaneDex.ET_F_BaseClass)

        ' The Enabled check matters because the menu and double-click paths call this handler
        ' directly, whatever the button state.
        If P_SelectedId = 0 OrElse Not bt_Open.Enabled Then
            Exit Sub
        End If

        Dim nNumParams As Integer = 0
        ' Null entries are replaced with empty strings so that the ToString calls below do not
        ' throw. The stored array itself is changed.
        If Me.P_EditFormParameters IsNot Nothing Then
            nNumParams = Me.P_EditFormParameters.Length
            For i As Integer = 0 To nNumParams - 1
                If Me.P_EditFormParameters(i) Is Nothing Then Me.P_EditFormParameters(i) = String.Empty
            Next
        End If

        ' The flag is set True first, so with no handler attached the form opens.
        P_OkToOpen = True
        RaiseEvent E_OkToOpen(Me.P_SelectedId)
        If Not P_OkToOpen Then
            Exit Sub
        End If

        If Not String.IsNullOrEmpty(Me.P_EditForm) Then
            ' The parameter count picks how many arguments are passed. For example, two parameters
            ' give id, params(0), params(1). A count above five matches no Case, so no form is
            ' opened.
            Select Case nNumParams
                Case 0
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, Me.P_SelectedId)
                Case 1
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, Me.P_SelectedId, Me.P_EditFormParameters(0).ToString)
                Case 2
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, Me.P_SelectedId, Me.P_EditFormParameters(0).ToString, _
                                                    Me.P_EditFormParameters(1).ToString)
                Case 3
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, Me.P_SelectedId, Me.P_EditFormParameters(0).ToString, _
                                                    Me.P_EditFormParameters(1).ToString, Me.P_EditFormParameters(2).ToString)
                Case 4
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, Me.P_SelectedId, Me.P_EditFormParameters(0).ToString, _
                                                    Me.P_EditFormParameters(1).ToString, Me.P_EditFormParameters(2).ToString, Me.P_EditFormParameters(3).ToString)
                Case 5
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, Me.P_SelectedId, Me.P_EditFormParameters(0).ToString, _
                                                    Me.P_EditFormParameters(1).ToString, Me.P_EditFormParameters(2).ToString, Me.P_EditFormParameters(3).ToString, Me.P_EditFormParameters(4).ToString)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Opens the edit form for a new record. It works like Open, but the id argument is left out
    ''' and no selected id is required.
    ''' </summary>
    Private Sub bt_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_New.Click
        Dim oParentForm As QuaneDex.ET_F_BaseClass

        oParentForm = DirectCast(ParentForm, QuaneDex.ET_F_BaseClass)

        If Not bt_New.Enabled Then

            Exit Sub
        End If

        Dim nNumParams As Integer = 0
        If Me.P_EditFormParameters IsNot Nothing Then
            nNumParams = Me.P_EditFormParameters.Length
            For i As Integer = 0 To nNumParams - 1
                If Me.P_EditFormParameters(i) Is Nothing Then Me.P_EditFormParameters(i) = String.Empty
            Next
        End If

        ' The veto events are raised only when an edit form is configured. With an empty
        ' P_EditForm, clicking New does nothing at all.
        If Not String.IsNullOrEmpty(Me.P_EditForm) Then
            P_OkToNew = True
            RaiseEvent E_OkToNew()
            ' Both events are raised before the flag is checked, so either handler can veto.
            ' E_OkToNew2 also passes this control as the sender.
            RaiseEvent E_OkToNew2(Me)
            If Not P_OkToNew Then
                Exit Sub
            End If
            Select Case nNumParams
                Case 0
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly)
                Case 1
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, , Me.P_EditFormParameters(0).ToString)
                Case 2
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, , Me.P_EditFormParameters(0).ToString, _
                                                    Me.P_EditFormParameters(1).ToString)
                Case 3
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, , Me.P_EditFormParameters(0).ToString, _
                                                    Me.P_EditFormParameters(1).ToString, Me.P_EditFormParameters(2).ToString)
                Case 4
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, , Me.P_EditFormParameters(0).ToString, _
                                                    Me.P_EditFormParameters(1).ToString, Me.P_EditFormParameters(2).ToString, Me.P_EditFormParameters(3).ToString)
                Case 5
                    oParentForm.P_App.M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, , Me.P_EditFormParameters(0).ToString, _
                                                    Me.P_EditFormParameters(1).ToString, Me.P_EditFormParameters(2).ToString, Me.P_EditFormParameters(3).ToString, Me.P_EditFormParameters(4).ToString)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' With _DeletedColumn set, this toggles soft deletion: the database change goes through the
    ''' parent's M_DBDelete or M_DBRecall, a deletion is confirmed first, and the icon and row style
    ''' are then updated. Without that column it only raises the veto event and E_Delete, leaving
    ''' the removal to the handler.
    ''' </summary>
    Private Sub bt_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_delete.Click
        Dim nRow As Integer
        Dim oParentForm As QuaneDex.ET_F_BaseClass
        Dim cTableName As String
        Dim lDeleted As Boolean
        Dim oDataTable As DataTable
        Dim nSizeColStyles As Integer
        Dim nIndex As Integer
        Dim nRCol As Integer
        Dim nCol As Integer
        Dim lDataRowMode As Boolean
        Dim nDeletedColumn As Integer

        If P_SelectedId = 0 OrElse Not bt_delete.Enabled Then
            Exit Sub
        End If

        If _DeletedColumn Then
            ' Uses the grid's selected row, which AfterRowColChange keeps in step with
            ' P_SelectedId.
            nRow = grd_Datos.RowSel
            oParentForm = DirectCast(ParentForm, QuaneDex.ET_F_BaseClass)

            ' An unbound grid, as filled by M_GrdReset, keeps the flag in hidden column 2. A bound
            ' grid reads Q_Deleted from the row's DataRowView, and lDataRowMode records which case
            ' applies.
            If grd_Datos.DataSource Is Nothing Then
                cTableName = P_GrdTable
                lDeleted = CBool(grd_Datos.GetData(nRow, 2))
                nDeletedColumn = -1
            Else
                lDataRowMode = True
                oDataTable = DirectCast(grd_Datos.DataSource, DataTable)
                cTableName = oDataTable.TableName
                ' IndexOf returns -1 when the bound table lacks Q_Deleted. lDeleted then stays
                ' False, so the delete branch runs.
                nDeletedColumn = oDataTable.Columns.IndexOf("Q_Deleted")
                If nDeletedColumn > -1 Then
                    lDeleted = CBool((DirectCast(grd_Datos.Rows(nRow).DataSource, DataRowView).Item(nDeletedColumn)))
                End If
            End If

            'Si el registro esta borrado -> Lo recuperamos
            If lDeleted Then
                If nDeletedColumn > -1 Then
                    oParentForm.M_DBRecall(cTableName, P_SelectedId)
                End If
                If Not lDataRowMode Then
                    'Marcamos el borrado fisico
                    grd_Datos.Rows(nRow).Item(2) = False
                End If

                oParentForm.M_DBRecall(cTableName, Me.P_SelectedId)

                'Si hay tabla auxiliar de transacciones la recuperamos
                If Not String.IsNullOrEmpty(P_DBGrdTableTransac) Then
                    oParentForm.M_DBRecall(P_DBGrdTableTransac, Me.P_SelectedId)
                End If
                RaiseEvent E_Recall(Me.P_SelectedId)
            Else
                'Llamamos al evento E_OkToDelete antes de preguntarle al usuario si quiere borrarlo
                '	para ver si el programa le permite o no borrar el registro
                P_OkToDelete = True
                RaiseEvent E_OkToDelete(_SelectedId)
                If Not P_OkToDelete Then
                    ' After a veto, the selection goes back to the starting row when RowSel is at
                    ' or past it; otherwise the selection is cleared with -1.
                    If grd_Datos.RowSel >= nRow Then
                        grd_Datos.RowSel = nRow
                    Else
                        grd_Datos.RowSel = -1
                    End If
                    Exit Sub
                End If

                'Comprobamos si esta seguro de querer borrarlo
                If M_WinControlsMsg(24) = DialogResult.Yes Then
                    ' The table row is passed to M_DBDelete in grid mode, or when the bound table
                    ' has Q_Deleted. In grid mode, the flag is also set in grid column 2.
                    If nDeletedColumn > -1 OrElse Not lDataRowMode Then
                        oParentForm.M_DBDelete(cTableName, Me.P_SelectedId)
                    End If
                    'Si hay tabla auxiliar de transacciones la borramos
                    If Not String.IsNullOrEmpty(Me.P_DBGrdTableTransac) Then
                        ' The transactions table is deleted whenever it is named, whatever value
                        ' nDeletedColumn has.
                        oParentForm.M_DBDelete(Me.P_DBGrdTableTransac, Me.P_SelectedId)
                    End If
                    ' An unbound grid does not see the database change, so the flag in column 2 is
                    ' set here. This is what the re-read below then finds.
                    If Not lDataRowMode Then
                        'Marcamos el borrado fisico si no usamos DataRows
                        grd_Datos.Rows(nRow).Item(2) = True
                    End If

                    ' Raised only after the user confirms, so handlers can rely on the deletion
                    ' having been accepted.
                    RaiseEvent E_Delete(Me.P_SelectedId)
                End If
            End If

            If lDataRowMode Then
                ' The flag is read again after the action so the icon and row style match the
                ' stored state. For example, after a confirmed delete in grid mode column 2 is
                ' True, giving the recall icon and the DeletedItem style; if the user answered No,
                ' the flag is unchanged.
                lDeleted = CBool((DirectCast(grd_Datos.Rows(nRow).DataSource, DataRowView).Item(nDeletedColumn)))
            Else
                lDeleted = CBool(grd_Datos.GetData(nRow, 2))
            End If

            If P_GrdColumnStyles Is Nothing Then
                ' The sentinel -1 makes the nIndex < nSizeColStyles test below false for every
                ' column, so no column styles are applied.
                nSizeColStyles = -1
            Else
                nSizeColStyles = P_GrdColumnStyles.Length
            End If
            If lDeleted Then
                ' The button and menu switch between recall and delete, using the same images and
                ' texts that AfterRowColChange sets.
                bt_delete.Image = My.Resources.recall
                bt_delete.ToolTipText = "Recuperar el elemento seleccionado (F4)"
                mn_Delete.Image = My.Resources.recall
                mn_Delete.Text = "&Recuperar el elemento seleccionado (F4)"

            Else
                bt_delete.Image = My.Resources.delete
                bt_delete.ToolTipText = "Borrar el elemento seleccionado (F4)"
                mn_Delete.Image = My.Resources.delete
                mn_Delete.Text = "&Borrar el elemento seleccionado (F4)"
            End If

            With grd_Datos
                If lDeleted Then
                    .Rows(nRow).Style = .Styles("DeletedItem")
                Else
                    .Rows(nRow).Style = .Styles("Normal")
                End If
                ' A bound grid stops after the row style. The column pass below applies only to
                ' the unbound layout.
                If lDataRowMode Then
                    Exit Sub
                End If

                ' Data columns start at 3 because _DeletedColumn is true in this branch: column 1
                ' holds the id and column 2 the flag, so nIndex = nCol - 3 indexes
                ' P_GrdColumnStyles. Only the letter codes X, x, E, I, T, t, M, m, N and n are
                ' handled here, so date columns keep their earlier settings.
                nRCol = .Cols.Count - 1
                For nCol = 3 To nRCol
                    nIndex = nCol - 3
                    If nIndex < nSizeColStyles Then
                        If Me.P_GrdColumnStyles(nIndex) = "X" Then
                            'Columna de bool Editable 
                            .Cols(nCol).DataType = GetType(Boolean)
                            .Cols(nCol).AllowEditing = True
                        ElseIf Me.P_GrdColumnStyles(nIndex) = "x" Then
                            'Columna de bool NO Editable 
                            .Cols(nCol).DataType = GetType(Boolean)
                        ElseIf Me.P_GrdColumnStyles(nIndex) = "E" Then
                            'Columna sin datatype 
                            .Cols(nCol).AllowEditing = True
                        ElseIf Me.P_GrdColumnStyles(nIndex) = "I" Then
                            .Cols(nCol).Visible = False
                        ElseIf Me.P_GrdColumnStyles(nIndex) = "T" Then
                            'String editable
                            .Cols(nCol).DataType = GetType(String)
                            .Cols(nCol).AllowEditing = True
                        ElseIf Me.P_GrdColumnStyles(nIndex) = "t" Then
                            'String NO editable
                            .Cols(nCol).DataType = GetType(String)
                        ElseIf Me.P_GrdColumnStyles(nIndex) = "M" Then
                            'Grid numerica con decimales, Editable con formato
                            .Cols(nCol).DataType = GetType(Double)
                            .Cols(nCol).Format = "##,###,###,##0.00"
                            .Cols(nCol).AllowEditing = True
                        ElseIf Me.P_GrdColumnStyles(nIndex) = "m" Then
                            'Grid numerica con decimales, NO editable con formato
                            .Cols(nCol).DataType = GetType(Double)
                            .Cols(nCol).Format = "##,###,###,##0.00"
                        ElseIf Me.P_GrdColumnStyles(nIndex) = "N" Then
                            'Grid numerica sin decimales, Editable con formato
                            .Cols(nCol).DataType = GetType(Integer)
                            .Cols(nCol).Format = "#,###,###,###,##0"
                            .Cols(nCol).AllowEditing = True
                        ElseIf Me.P_GrdColumnStyles(nIndex) = "n" Then
                            'Grid numerica sin decimales, NO editable con formato
                            .Cols(nCol).DataType = GetType(Integer)
                            .Cols(nCol).Format = "#,###,###,###,##0"

                        End If
                    End If
                Next
            End With
        Else
            'Llamamos al evento E_OkToDelete antes de preguntarle al usuario si quiere borrarlo
            '	para ver si el programa le permite o no borrar el registro
            P_OkToDelete = True
            ' Without a Q_Deleted column there is no confirmation and no database call here; the
            ' E_Delete handler does the work.
            RaiseEvent E_OkToDelete(_SelectedId)
            If Not P_OkToDelete Then
                Exit Sub
            End If

            RaiseEvent E_Delete(Me.P_SelectedId)
        End If

    End Sub

    Private Sub mn_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mn_Open.Click
        ' The menu item forwards to the button handler with this control as the sender, so both
        ' paths run the same checks.
        bt_Open_Click(Me, e)
    End Sub

    Private Sub mn_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mn_New.Click
        bt_New_Click(Me, e)
    End Sub

    Private Sub mn_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mn_Delete.Click
        bt_delete_Click(Me, e)
    End Sub
    Private Sub mn_Excel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mn_Excel.Click
        bt_Excel_Click(Me, e)
    End Sub
    Private Sub mn_Txt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mn_Txt.Click
        bt_Txt_Click(Me, e)
    End Sub

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Adding, deleting, sorting and rebinding all raise E_GrdDataRefresh, so a single handler can
    ''' recompute totals after any of them.
    ''' </summary>
    Private Sub grd_Datos_AfterAddRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grd_Datos.AfterAddRow
        RaiseEvent E_GrdRowAdded()
        RaiseEvent E_GrdDataRefresh()
    End Sub

    Private Sub grd_Datos_AfterDataRefresh(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles grd_Datos.AfterDataRefresh
        RaiseEvent E_GrdDataRefresh()
    End Sub

    Private Sub grd_Datos_AfterDeleteRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grd_Datos.AfterDeleteRow
        RaiseEvent E_GrdRowDeleted()
        RaiseEvent E_GrdDataRefresh()
    End Sub

    Private Sub grd_Datos_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles grd_Datos.AfterSort
        RaiseEvent E_GrdDataRefresh()
    End Sub

    ''' <summary>
    ''' Compares the edited value with the text captured in BeforeEdit, lets E_ControlValid veto it,
    ''' and then writes it into the matching DataTable rows, marking the parent form as updated.
    ''' </summary>
    Private Sub grd_Datos_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grd_Datos.AfterEdit
        Dim oValue As Object
        Dim cValue As String
        Dim oParentForm As QuaneDex.ET_F_BaseClass
        Dim nId As Integer
        Dim oTable As DataTable
        Dim nIndCol As Integer
        oValue = CType(grd_Datos.GetData(e.Row, e.Col), Object)

        Try
            ' CStr throws on DBNull and on other values it cannot convert; those are treated as an
            ' empty string. CStr of Nothing already gives an empty string.
            cValue = CStr(oValue)
        Catch ex As Exception
            cValue = String.Empty
        End Try

        ' An unchanged value, such as typing "12" over "12", raises no events and updates nothing.
        If cValue.Equals(_CurrentValue) Then Exit Sub

        P_ValidOk = True
        RaiseEvent E_ControlValid(e.Row, e.Col, cValue)

        If Not P_ValidOk Then
            ' A veto puts the captured text back into the cell and cancels the edit.
            grd_Datos.Item(e.Row, e.Col) = _CurrentValue
            e.Cancel = True
        Else
            ' The cell is read again at this point, so any value a validation handler wrote into
            ' it is what gets saved.
            oValue = CType(grd_Datos.GetData(e.Row, e.Col), Object)
            'Tratamiento para actualizar el origen de datos.
            oParentForm = DirectCast(ParentForm, QuaneDex.ET_F_BaseClass)
            ' Flags the parent form as having unsaved changes.
            oParentForm.P_Updated = True

            oTable = Nothing
            'Acualizamos el datatable si lo conocemos por el tablename
            If Not String.IsNullOrEmpty(P_DbTable) Then
                nIndCol = DirectCast(oParentForm.P_Data, DataSet).Tables.IndexOf(P_GrdTable)
                If nIndCol > -1 Then
                    oTable = DirectCast(oParentForm.P_Data, DataSet).Tables(nIndCol)
                End If
            Else
                'Si no lo conocemos buscamos un datatable por el datasource
                If Not grd_Datos.DataSource Is Nothing AndAlso GetType(DataTable) Is grd_Datos.DataSource.GetType Then
                    'Es un datatable normal
                    oTable = CType(grd_Datos.DataSource, DataTable)
                End If
            End If
            If oTable IsNot Nothing AndAlso Not String.IsNullOrEmpty(P_GrdIdColumn) Then
                ' The id comes from grid column 1. For example, with P_GrdIdColumn "Id" and id 42
                ' the filter is "Id = 42", and every matching row receives the new value.
                nId = CType(grd_Datos.GetData(e.Row, 1), Integer)
                ' The grid column's Name must match a DataTable column name; otherwise nothing is
                ' written back.
                nIndCol = oTable.Columns.IndexOf(grd_Datos.Cols(e.Col).Name)
                If nIndCol > -1 Then
                    Dim nUpdatedColumn As Integer = oTable.Columns.IndexOf("Q_Updated")
                    Dim aRows As DataRow() = oTable.Select(P_GrdIdColumn & " = " & nId.ToString)
                    If aRows.Length > 0 Then
                        For Each oDr As DataRow In aRows
                            oDr.Item(nIndCol) = oValue
                            ' Rows are marked in Q_Updated only when the table has that column.
                            If nUpdatedColumn > -1 Then oDr.Item(nUpdatedColumn) = True
                        Next
                    End If
                End If
            End If

            RaiseEvent E_GrdAfterEdit()
            ' The cell is read once more as a string for E_ControlChange.
            RaiseEvent E_ControlChange(e.Row, e.Col, CStr(grd_Datos.GetData(e.Row, e.Col)))
        End If

    End Sub

    ''' <summary>
    ''' Reacts only when the row changes, not the column. It updates P_CurrentRow, reads
    ''' P_SelectedId from column 1 for data rows, and switches the delete command between delete and
    ''' recall.
    ''' </summary>
    Private Sub grd_Datos_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles grd_Datos.AfterRowColChange
        Dim nRow As Integer

        nRow = grd_Datos.RowSel
        If nRow = P_CurrentRow Then Exit Sub

        P_CurrentRow = nRow
        ' Row 0 is the header and -1 means no selection, so neither updates the id.
        If nRow > 0 And nRow < grd_Datos.Rows.Count Then
            If Not String.IsNullOrEmpty(P_GrdIdColumn) Then
                P_SelectedId = CType(grd_Datos.GetData(nRow, 1), Integer)
            End If
            If Me._DeletedColumn Then
                Dim lDeleted As Boolean
                If grd_Datos.DataSource Is Nothing Then
                    lDeleted = CBool(grd_Datos.GetData(nRow, 2))
                Else
                    ' The bound path reads Q_Deleted by name from the row's DataRowView.
                    lDeleted = CBool(DirectCast(grd_Datos.Rows(nRow).DataSource, DataRowView).Item("Q_Deleted"))
                End If
                If lDeleted Then
                    bt_delete.Image = My.Resources.recall
                    bt_delete.ToolTipText = "Recuperar el elemento seleccionado (F4)"
                    mn_Delete.Image = My.Resources.recall
                    mn_Delete.Text = "&Recuperar el elemento seleccionado (F4)"
                Else
                    bt_delete.Image = My.Resources.delete
                    bt_delete.ToolTipText = "Borrar el elemento seleccionado (F4)"
                    mn_Delete.Image = My.Resources.delete
                    mn_Delete.Text = "&Borrar el elemento seleccionado (F4)"
                End If
            End If
        End If
        ' Raised for any new row, including the header or -1, but not when the row is unchanged.
        RaiseEvent E_RowChange()
    End Sub

    Private Sub grd_Datos_BeforeEdit(ByVal sender As Object, ByVal e As RowColEventArgs) Handles grd_Datos.BeforeEdit
        Dim oValue As Object
        ' Captures the value as a string, with null becoming an empty string, so that AfterEdit
        ' can compare and restore it.
        oValue = CType(grd_Datos.GetData(e.Row, e.Col), Object)
        If oValue Is Nothing Then
            oValue = String.Empty
        End If
        _CurrentValue = oValue.ToString
        RaiseEvent E_GrdBeforeEdit(sender, e)
    End Sub

    Private Sub grd_Datos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd_Datos.DoubleClick
        Dim nRow As Integer
        'Abrimos el registro al hacer "DbClk
        nRow = grd_Datos.RowSel
        ' Only data rows open a record; row 0 is the header.
        If (nRow > 0 And nRow < grd_Datos.Rows.Count()) Then
            Try
                P_SelectedId = CType(grd_Datos.GetData(nRow, 1), Integer)
                bt_Open_Click(Me, System.EventArgs.Empty)
            Catch oExc As Exception
            End Try
        End If
    End Sub

    Private Sub grd_Datos_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd_Datos.MouseClick
        RaiseEvent E_GrdMouseClick(sender, e)
    End Sub


    ''' <summary>
    ''' Finds the first grid row whose column 1 equals nId, selects it, and opens the record through
    ''' the Open button's click, so the same checks apply. Rows with an empty id cell are skipped.
    ''' </summary>
    Public Sub M_Open(ByVal nId As Integer)
        Dim oGridrow As C1.Win.C1FlexGrid.Row

        For Each oGridrow In grd_Datos.Rows
            If Not oGridrow(1) Is Nothing AndAlso CType(oGridrow(1), Integer).Equals(nId) Then
                grd_Datos.Select(oGridrow.SafeIndex, 1)
                P_SelectedId = nId
                bt_Open.PerformClick()
                Exit For
            End If
        Next
    End Sub


    <Description("Nuevo metodo para cargar un grid con un datatable y la propiedad P_GrdFields")>
    Public Sub M_GrdReset2(ByRef dtData As DataTable)

        'Esta función sustituye  al metodo obsoleto M_GrdReset(cTable as String)
        'Se puede definir las columnas y llamarlo en el load del control o cargarlo directamente
        'desde el ET_C_ComboGrdCmd
        'Parametriza el grid a partir de un datatable
        'passing datatable reference
        'setting datatable column definitions as grid's schema

        Dim oGrdConfig As New ET_C_Grid.GrdConfig
        Dim i As Integer

        ' Setting -1 makes M_ActualizaSelectedID select the first data row once the refresh is
        ' done.
        Me.P_CurrentRow = -1
        With oGrdConfig
            ' Only the id column name is passed through GrdConfig.
            .P_GrdIdColumn = Me.P_GrdIdColumn
        End With
        ActualizaColores()
        ET_C_Funciones.M_GrdReset2(grd_Datos, dtData, _GrdFields, oGrdConfig)

        'Guarda el orden de las columnas del datatable que se corresponde con las columnas de la GrdFIelds.
        i = 0
        ' For example, fields "Name" and "Total" over table columns Id, Name, Date, Total give
        ' _GrdColOrder = {1, 3}. M_GrdRefresh then copies those table columns into grid columns 2
        ' and 3.
        ReDim _GrdColOrder(Me.P_GrdFields.Count - 1)
        For Each oGrdField As ET_C_Grid.GrdField In Me.P_GrdFields
            _GrdColOrder(i) = dtData.Columns.IndexOf(oGrdField.Field)
            If _GrdColOrder(i) = -1 Then
                ' A missing field shows message 11 with the field and control names. The method
                ' then stops before the grid is filled.
                M_WinControlsMsg(11, oGrdField.Field, Me.Name)
                Exit Sub
            End If
            i += 1
        Next

        If Not dtData Is Nothing Then
            'Si hay un datarow con "Q_Deleted" detectamos el control de borrrado
            _DeletedColumn = dtData.Columns.IndexOf("Q_Deleted") > -1
            ' The DataTable is used only while P_GrdTable is empty; a leftover table name would
            ' make M_GrdRefresh read that table instead.
            M_GrdRefresh(dtData)
            RaiseEvent E_GrdRefresh()
            RaiseEvent E_RowChange()
        End If

    End Sub


    ''' <summary>
    ''' Sets up the grid from the named table in the parent DataSet, using the parallel arrays for
    ''' columns, headers, styles, widths and images. It checks its inputs, lays out the columns and
    ''' then fills the grid. Each failed check shows a message and returns.
    ''' </summary>
    Public Sub M_GrdReset(ByVal cTable As String)
        Dim nSizeFound As Integer
        Dim nSizeColumns As Integer
        Dim nSizeColWidths As Integer
        Dim nSizeColStyles As Integer
        Dim nSizeHeaders As Integer
        Dim nSizeColImages As Integer
        Dim nSizeImageLists As Integer
        Dim cField As String
        Dim nIndex As Integer
        Dim nCount As Integer
        Dim iCountLines As Integer
        Dim nRCol As Integer
        Dim nCCol As Integer
        Dim lFound As Boolean
        Dim oParentForm As QuaneDex.ET_F_BaseClass

        If String.IsNullOrEmpty(cTable) Then
            M_WinControlsMsg(12, Me.Name)
            Exit Sub
        End If

        If String.IsNullOrEmpty(P_GrdIdColumn) Then
            M_WinControlsMsg(23, Me.Name)
            Exit Sub
        End If

        cTable = cTable.ToUpper

        ' The stored name is upper-cased, so later lookups in M_GrdRefresh and M_GrdGetSelectedRow
        ' use this form.
        Me.P_GrdTable = cTable
        oParentForm = DirectCast(ParentForm, QuaneDex.ET_F_BaseClass)
        nCCol = DirectCast(oParentForm.P_Data, DataSet).Tables.IndexOf(cTable)
        If nCCol < 0 Then
            M_WinControlsMsg(12, Me.Name)
            Exit Sub
        End If

        'Obtiene el datatable que se debe mostrar.
        Dim oTable As DataTable = DirectCast(oParentForm.P_Data, DataSet).Tables(nCCol)

        'Carga las columnas que se van a mostrara
        If P_GrdColumns Is Nothing OrElse P_GrdColumns.Length = 0 Then
            M_WinControlsMsg(10, Me.Name)
            Exit Sub
        End If
        nSizeColumns = P_GrdColumns.Length
        If nSizeColumns = 0 Then
            M_WinControlsMsg(10, Me.Name)
            Exit Sub
        End If

        nSizeColWidths = 0
        If P_GrdColumnWidths IsNot Nothing Then
            nSizeColWidths = P_GrdColumnWidths.Length
        End If

        nSizeColStyles = 0
        If Not P_GrdColumnStyles Is Nothing Then nSizeColStyles = P_GrdColumnStyles.Length

        nSizeHeaders = 0
        If Not P_GrdHeaders Is Nothing Then nSizeHeaders = P_GrdHeaders.Length

        nSizeColImages = 0
        If Not P_GrdColumnImages Is Nothing Then nSizeColImages = P_GrdColumnImages.Length

        nSizeImageLists = 0
        If Not P_GrdImageList Is Nothing Then nSizeImageLists = P_GrdImageList.Length

        'Que tengan el mismo número de imagenes que de listas.
        If nSizeColImages <> nSizeImageLists Then
            M_WinControlsMsg(13, Me.Name)
            Exit Sub
        End If

        ActualizaColores()

        ' Maps each P_GrdColumns name to its table index. The first missing name aborts with
        ' message 11 before the grid is touched.
        ReDim _GrdColOrder(nSizeColumns - 1)
        For nIndex = 0 To nSizeColumns - 1
            'Comprueba que todas las columnas estén en la tabla
            cField = Me.P_GrdColumns(nIndex)
            _GrdColOrder(nIndex) = oTable.Columns.IndexOf(cField)
            lFound = _GrdColOrder(nIndex) > -1
            If Not lFound Then
                M_WinControlsMsg(11, cField, Me.Name)
                Exit Sub
            End If
        Next

        'Comprueba si hay tratamiento de borrarlo
        nIndex = oTable.Columns.IndexOf("Q_Deleted")
        nSizeFound = 0
        _DeletedColumn = False
        If nIndex > -1 Then
            _DeletedColumn = True
            ' nSizeFound = 1 shifts every data column one place to the right to make room for the
            ' flag column.
            nSizeFound = 1
        End If

        Me.P_CurrentRow = -1
        iCountLines = oTable.Rows.Count

        'A partir de aqui formatearemos las columnas del grid y compondremos el grid
        With grd_Datos
            ' Drawing is suspended while the columns are rebuilt; M_GrdRefresh turns it back on.
            .Redraw = False
            'Tendremos dos columnas más, la Id y la del control de borrado
            'Configura las columnas del grid
            .Cols.Count = nSizeColumns + 2 + nSizeFound
            'Columna Id
            .Cols(1).Visible = False
            ' With three columns and Q_Deleted, Cols.Count is 6: column 0, id in 1, flag in 2,
            ' data in 3 to 5. Without Q_Deleted it is 5, with data in 2 to 4.
            .Cols(1).Name = P_GrdIdColumn

            'Columna de borrado si es necesario
            If nSizeFound = 1 Then
                .Cols(2).Visible = False
                .Cols(2).Name = "Q_Deleted"
            End If

            'Las columnas del grid
            For nIndex = 0 To nSizeColumns - 1
                .Cols(nIndex + 2 + nSizeFound).Name = Me.P_GrdColumns(nIndex)
            Next

            'Titulos de las cabeceras
            For nIndex = 0 To nSizeHeaders - 1
                ' There may be fewer headers than columns; any column without a header is left
                ' uncaptioned.
                .Cols(nIndex + 2 + nSizeFound).Caption = Me.P_GrdHeaders(nIndex)
            Next

            For nIndex = 0 To .Cols.Count - 1
                ' Every column starts read-only; the style codes below re-enable editing per
                ' column.
                .Cols(nIndex).AllowEditing = False
                .Cols(nIndex).AllowSorting = Me.P_AllowSorting
                .Cols(nIndex).AllowDragging = Me.P_AllowColDragging
            Next


            'Configura las columnas para que se vean como se indica
            For nIndex = 0 To nSizeColStyles - 1
                ' Style i applies to data column i. For example, {"t", "N"} with Q_Deleted present
                ' sets columns 3 and 4. An unknown code leaves the column as set above.
                nRCol = nIndex + 2 + nSizeFound
                If Me.P_GrdColumnStyles(nIndex) = "X" Then
                    'Columna de bool Editable 
                    .Cols(nRCol).DataType = GetType(Boolean)
                    .Cols(nRCol).AllowEditing = True
                ElseIf Me.P_GrdColumnStyles(nIndex) = "x" Then
                    'Columna de bool NO Editable 
                    .Cols(nRCol).DataType = GetType(Boolean)
                ElseIf Me.P_GrdColumnStyles(nIndex) = "E" Then
                    'Columna sin datatype 
                    .Cols(nRCol).AllowEditing = True
                ElseIf Me.P_GrdColumnStyles(nIndex) = "I" Then
                    .Cols(nRCol).Visible = False
                ElseIf Me.P_GrdColumnStyles(nIndex) = "T" Then
                    'String editable
                    .Cols(nRCol).DataType = GetType(String)
                    .Cols(nRCol).AllowEditing = True
                ElseIf Me.P_GrdColumnStyles(nIndex) = "t" Then
                    'String NO editable
                    .Cols(nRCol).DataType = GetType(String)
                ElseIf Me.P_GrdColumnStyles(nIndex) = "M" Then
                    'Grid numerica con decimales, Editable con formato
                    .Cols(nRCol).DataType = GetType(Double)
                    .Cols(nRCol).Format = "##,###,###,##0.00"
                    .Cols(nRCol).AllowEditing = True
                ElseIf Me.P_GrdColumnStyles(nIndex) = "m" Then
                    'Grid numerica con decimales, NO editable con formato
                    .Cols(nRCol).DataType = GetType(Double)
                    .Cols(nRCol).Format = "##,###,###,##0.00"
                ElseIf Me.P_GrdColumnStyles(nIndex) = "N" Then
                    'Grid numerica sin decimales, Editable con formato
                    .Cols(nRCol).DataType = GetType(Integer)
                    .Cols(nRCol).Format = "#,###,###,###,##0"
                    .Cols(nRCol).AllowEditing = True
                ElseIf Me.P_GrdColumnStyles(nIndex) = "n" Then
                    'Grid numerica sin decimales, NO editable con formato
                    .Cols(nRCol).DataType = GetType(Integer)
                    .Cols(nRCol).Format = "#,###,###,###,##0"
                ElseIf Me.P_GrdColumnStyles(nIndex) = "d" Then
                    'Grid Date, NO editable
                    .Cols(nRCol).DataType = GetType(Date)
                    .Cols(nRCol).Format = "dd/MM/yyyy"
                ElseIf Me.P_GrdColumnStyles(nIndex) = "D" Then
                    'Grid Date, Editable
                    .Cols(nRCol).DataType = GetType(Date)
                    .Cols(nRCol).Format = "dd/MM/yyyy"
                    .Cols(nRCol).AllowEditing = True
                ElseIf Me.P_GrdColumnStyles(nIndex) = "dt" Then
                    'Grid DateTime, NO editable
                    .Cols(nRCol).DataType = GetType(Date)
                    .Cols(nRCol).Format = "dd/MM/yyyy HH:mm"
                ElseIf Me.P_GrdColumnStyles(nIndex) = "DT" Then
                    'Grid DateTime, Editable
                    .Cols(nRCol).DataType = GetType(Date)
                    .Cols(nRCol).Format = "dd/MM/yyyy HH:mm"
                    .Cols(nRCol).AllowEditing = True
                End If
                ' Editable columns get the bold header style, which ActualizaColores creates.
                If .Cols(nRCol).AllowEditing Then .SetCellStyle(0, nRCol, "ET_HeaderBoldStyle1")
            Next

            If nSizeColWidths = 0 Then
                ' Without widths the grid sizes its columns itself; otherwise the widths apply in
                ' order to the first data columns.
                .AutoResize = True
            Else
                For nIndex = 0 To nSizeColWidths - 1
                    .Cols(nIndex + 2 + nSizeFound).Width = Me.P_GrdColumnWidths(nIndex)
                Next
            End If

            Dim htImageTable As New Hashtable
            If nSizeColImages > 0 Then  'Si tiene imagenes
                For nIndex = 0 To nSizeColImages - 1    'Recorremos cada columna con imagen
                    ' P_GrdColumnImages holds absolute grid column indexes that are not shifted by
                    ' the id or flag columns. The column becomes an integer column whose values
                    ' select images.
                    .Cols(Me.P_GrdColumnImages(nIndex)).DataType = GetType(Integer)
                    ' Each image column gets its own Hashtable, mapping 0 to n-1 to the images of
                    ' its list; a cell value of 2, for example, shows the third image.
                    htImageTable = New Hashtable
                    For nCount = 0 To Me.P_GrdImageList(nIndex).Images.Count - 1
                        htImageTable.Add(nCount, Me.P_GrdImageList(nIndex).Images.Item(nCount))
                    Next
                    .Cols(Me.P_GrdColumnImages(nIndex)).ImageMap = htImageTable
                    ' With ImageAndText off, only the mapped image is shown, not the number.
                    .Cols(Me.P_GrdColumnImages(nIndex)).ImageAndText = False
                Next
            End If

            .ExtendLastCol = True
            ' OwnerDraw makes the grid raise OwnerDrawCell so that cells can be custom-drawn.
            .DrawMode = DrawModeEnum.OwnerDraw
            .Rows(0).TextAlign = TextAlignEnum.CenterCenter

        End With

        ' Fills the grid through the P_GrdTable name set above.
        M_GrdRefresh()

    End Sub


    ''' <summary>
    ''' Copies the source table into the grid, restores the selection, enables the commands by row
    ''' count, shows the count in the title and raises E_GrdRefresh and E_RowChange. The source is
    ''' P_GrdTable in the parent DataSet when set, otherwise dtTable; with neither, it returns at
    ''' once.
    ''' </summary>
    Public Sub M_GrdRefresh(Optional ByVal dtTable As DataTable = Nothing)
        Dim oParentForm As QuaneDex.ET_F_BaseClass
        Dim nSizeColumns As Integer
        Dim iLin As Integer
        Dim iCol As Integer
        Dim nRCol As Integer
        Dim nCCol As Integer
        Dim oTable As DataTable
        Dim iCountLines As Integer
        Dim nDeletedColumn As Integer
        Dim nOffset As Integer
        Dim lDeleted As Boolean
        Dim oCellStyle As CellStyle
        Dim nFirstRow As Integer
        Dim nId As Integer
        Dim oValue As Object
        Dim nNullValue As DateTime

        If String.IsNullOrEmpty(Me.P_GrdTable) AndAlso dtTable Is Nothing Then
            Exit Sub
        End If

        oParentForm = DirectCast(ParentForm, QuaneDex.ET_F_BaseClass)
        'Comprobamos si el datatable existe
        If Not String.IsNullOrEmpty(P_GrdTable) Then
            'Obtenemos la tabla a visualizar por el valor de la P_GRID descriptor
            nCCol = -1
            nCCol = DirectCast(oParentForm.P_Data, DataSet).Tables.IndexOf(Me.P_GrdTable)
            oTable = CType(oParentForm.P_Data, DataSet).Tables(nCCol)
            ' The column count comes from P_GrdColumns in the named path and from P_GrdFields
            ' otherwise, matching the length of _GrdColOrder.
            nSizeColumns = Me.P_GrdColumns.Length
        Else
            oTable = dtTable
            nSizeColumns = Me.P_GrdFields.Count
        End If
        'Obtiene las lineas a visualizar.

        iCountLines = oTable.Rows.Count

        nOffset = 0
        nDeletedColumn = -1
        If Me._DeletedColumn Then
            'Si tiene control de borrado hay que tener en cuenta el offset
            nOffset = 1
            nDeletedColumn = oTable.Columns.IndexOf("Q_Deleted")
        End If

        nFirstRow = grd_Datos.RowSel
        nId = 0
        If Not String.IsNullOrEmpty(P_GrdIdColumn) Then
            If iCountLines < nFirstRow Then nFirstRow = -1
            'Si hubiera una fila_seleccionada esta  y tambien se conoce la columna del ID entonces miraremos
            'Cual es su ID para buscarla después
            If nFirstRow > 0 AndAlso grd_Datos.Rows(nFirstRow)(1) IsNot Nothing Then
                Try
                    nId = CInt(grd_Datos.Rows(nFirstRow)(1))
                Catch ex As Exception
                    nId = 0
                End Try

            End If
        End If

        With Me.grd_Datos
            ' The date 1900-01-01 is treated as a null date: Date-typed cells holding it are left
            ' empty.
            nNullValue = New DateTime(1900, 1, 1)
            .BeginInit()
            .Redraw = False
            ' One header row plus one row per table row. For example, four table rows give five
            ' grid rows, where grid row i shows table row i-1.
            .Rows.Count = iCountLines + 1

            For iLin = 1 To iCountLines
                ' Column 1 receives the table's first column, so that column is taken as the
                ' record id.
                .Rows(iLin)(1) = oTable.Rows(iLin - 1)(0)
                'Tratamiento del Q_Deleted
                If Me._DeletedColumn Then
                    lDeleted = CBool(oTable.Rows(iLin - 1)(nDeletedColumn))
                    If dtTable Is Nothing Then
                        ' The flag is written to column 2 only in the named path; the row style is
                        ' set in both paths.
                        .Rows(iLin)(2) = lDeleted
                    End If
                    oCellStyle = .Styles("Normal")
                    If lDeleted Then
                        oCellStyle = .Styles("DeletedItem")
                    End If
                    .Rows(iLin).Style = oCellStyle
                End If
                'Para las líneas que de la tabla que deben ir al grid
                For iCol = 1 To nSizeColumns
                    ' For example, in the named path with Q_Deleted, iCol 1 goes to grid column 3;
                    ' in the DataTable path it goes to grid column 2.
                    nRCol = iCol + 1
                    If dtTable Is Nothing Then
                        nRCol = nRCol + nOffset
                    End If

                    oValue = oTable.Rows(iLin - 1)(_GrdColOrder(iCol - 1))
                    If Not IsDBNull(oValue) AndAlso .Cols(nRCol).DataType Is GetType(Date) _
                        AndAlso Date.Compare(CDate(oValue), nNullValue) = 0 Then
                        oValue = Nothing
                    End If
                    .Rows(iLin)(nRCol) = oValue
                Next
            Next
            .Redraw = True
            .EndInit()
        End With

        ' Clamps the selected row to the new row count and reads P_SelectedId again.
        M_ActualizaSelectedID()

        ' Open, Delete and the exports need at least one row as well as their permission; New
        ' needs only the permission.
        bt_Open.Enabled = iCountLines > 0 AndAlso P_EnabledOpen
        mn_Open.Enabled = iCountLines > 0 AndAlso P_EnabledOpen
        bt_New.Enabled = P_EnabledNew
        mn_New.Enabled = P_EnabledNew
        bt_delete.Enabled = iCountLines > 0 AndAlso P_EnabledDelete
        mn_Delete.Enabled = iCountLines > 0 AndAlso P_EnabledDelete
        bt_Excel.Enabled = iCountLines > 0
        mn_Excel.Enabled = iCountLines > 0
        bt_Txt.Enabled = iCountLines > 0
        mn_Txt.Enabled = iCountLines > 0

        ' The title shows the caption followed by the row count formatted with N0; in an English
        ' culture, 1234 rows appear as (1,234).
        lbl_Titulo.Text = P_GrdCaption & " (" & iCountLines.ToString("N0") & ") "

        RaiseEvent E_GrdRefresh()
        RaiseEvent E_RowChange()

    End Sub

    ''' <summary>
    ''' Puts P_CurrentRow back inside the grid. With only the header row it becomes -1; with 6 rows
    ''' and a current row of 10 it becomes 5; a value of -1 becomes 1. It then selects that row and
    ''' reads its id from column 1.
    ''' </summary>
    Private Sub M_ActualizaSelectedID()

        Dim myGrd As C1.Win.C1FlexGrid.C1FlexGrid

        myGrd = Me.grd_Datos

        If myGrd.Rows.Count = 1 Then
            P_CurrentRow = -1
        ElseIf P_CurrentRow > myGrd.Rows.Count - 1 Then
            P_CurrentRow = myGrd.Rows.Count - 1
        ElseIf P_CurrentRow = -1 Then
            P_CurrentRow = 1
        End If
        myGrd.RowSel = P_CurrentRow

        ' The selection starts at column 2.
        If myGrd.RowSel > -1 Then myGrd.Select(myGrd.RowSel, 2)

        If Not String.IsNullOrEmpty(Me.P_GrdIdColumn) Then
            If Me.P_CurrentRow > -1 Then
                P_SelectedId = CType(myGrd.GetData(Me.P_CurrentRow, 1), Integer)
            End If
        End If
    End Sub

    'Devuelve el row del datatable ó datasource interno si le pasamos el ID
    Public Function M_GrdGetSelectedRow(Optional ByVal nId As Integer = Nothing) As DataRow
        Dim oRow As DataRow = Nothing
        Dim oParentForm As QuaneDex.ET_F_BaseClass
        Dim nTableIndex As Integer
        Dim nIndex As Integer
        Dim oTable As DataTable

        oParentForm = DirectCast(ParentForm, QuaneDex.ET_F_BaseClass)
        If nId = 0 Then
            nId = P_SelectedId
        End If

        If nId = 0 OrElse String.IsNullOrEmpty(Me.P_GrdTable) OrElse String.IsNullOrEmpty(P_GrdIdColumn) Then
            Return Nothing
        End If

        'Obtenemos la tabla caudraga con el grid
        nTableIndex = DirectCast(oParentForm.P_Data, DataSet).Tables.IndexOf(Me.P_GrdTable)
        If nTableIndex < 0 Then
            Return Nothing
        End If
        oTable = DirectCast(oParentForm.P_Data, DataSet).Tables(nTableIndex)

        'Buscamos el ID
        With oTable
            For nIndex = 0 To .Rows.Count - 1
                ' CInt converts the id column's value for comparison.
                If CInt(.Rows(nIndex).Item(Me.P_GrdIdColumn)) = nId Then
                    oRow = .Rows(nIndex)
                    Exit For
                End If
            Next
        End With

        Return oRow
    End Function

    ''' <summary>
    ''' Runs the base colouring, then creates the two named grid styles once if they are missing. It
    ''' needs a parent form, because the label colour comes from the parent's user settings.
    ''' </summary>
    Friend Overloads Sub ActualizaColores()

        MyBase.ActualizaColores()

        If ParentForm Is Nothing Then Exit Sub

        If grd_Datos.Styles.Item("ET_HeaderBoldStyle1") Is Nothing Then
            Dim myGrdStyle As CellStyle
            Dim myUsrCfg As ET_UsrCfg
            ' When P_UsrCgf is Nothing, the default colours are kept.
            myUsrCfg = DirectCast(ParentForm, QuaneDex.ET_F_BaseClass).P_UsrCgf
            'Parametrize ESTILO NORMAL y cabeceras Bold
            With grd_Datos
                'Estilo general Normal
                If Not myUsrCfg Is Nothing Then .Styles.Normal.ForeColor = myUsrCfg.P_ColorFCLbl
                'Estilo Bold para las cabeceras
                myGrdStyle = .Styles.Add("ET_HeaderBoldStyle1")
                myGrdStyle.Font = New Font("Verdana", 8.0!, FontStyle.Bold)
                If Not myUsrCfg Is Nothing Then myGrdStyle.ForeColor = myUsrCfg.P_ColorFCLbl
            End With
        End If

        If grd_Datos.Styles.Item("ET_RedStyle1") Is Nothing Then
            Dim myGrdStyle As CellStyle
            With grd_Datos
                'Estilo Red para las lineas del grid 
                myGrdStyle = .Styles.Add("ET_RedStyle1", .Styles.Item("Normal"))
                myGrdStyle.Font = New Font("Verdana", 8.0!, FontStyle.Regular)
                myGrdStyle.ForeColor = Color.Red
            End With
        End If
    End Sub

    ''' <summary>
    ''' Shows the caption even in the designer. At run time it registers the control for automatic
    ''' refresh and raises E_SetUp.
    ''' </summary>
    Private Sub ET_C_GridCmd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim iLen As Integer
        Dim oParentForm As QuaneDex.ET_F_BaseClass
        lbl_Titulo.Text = P_GrdCaption

        If Me.DesignMode Then Exit Sub

        If P_AutoRefresh Then
            oParentForm = TryCast(ParentForm, QuaneDex.ET_F_BaseClass)
            If Not oParentForm Is Nothing Then
                'Solo registramos grids que queramos refrescar automaticamente al cambiar de registro
                iLen = 0
                ' The array grows by one. For example, with length 2, ReDim Preserve(2) gives
                ' three slots and this control is stored at index 2.
                iLen = oParentForm._GrdsToRefresh.GetLength(0)
                ReDim Preserve oParentForm._GrdsToRefresh(iLen)
                oParentForm._GrdsToRefresh(iLen) = Me
            End If
        End If

        ' E_SetUp is raised after registration and never in design mode.
        RaiseEvent E_SetUp()

    End Sub

    ''' <summary>
    ''' This control adds no message of its own to the parent's save check.
    ''' </summary>
    Public Overrides Function M_OkToSave() As String
        Return String.Empty
    End Function

    ''' <summary>
    ''' Adds a button at the end of the toolbar, with magenta drawn as transparent. Its clicks are
    ''' reported through E_ToolStripButtonClick, so one handler can tell the buttons apart by Name.
    ''' </summary>
    Public Function M_AddToolBarButton(ByVal cName As String, ByVal cToolTipText As String, ByVal oImage As Bitmap) As ToolStripButton
        Dim oToolButton As ToolStripButton

        oToolButton = New ToolStripButton(oImage)
        oToolButton.Name = cName
        oToolButton.ToolTipText = cToolTipText
        oToolButton.ImageTransparentColor = Color.Magenta

        Me.ToolStrip1.Items.Add(oToolButton)
        AddHandler oToolButton.Click, AddressOf _ToolStripButtonClick

        Return oToolButton
    End Function

    Public Event E_ToolStripButtonClick(ByVal oButton As ToolStripButton)
    Private Sub _ToolStripButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' TryCast gives Nothing if the sender is not a ToolStripButton; only buttons added by
        ' M_AddToolBarButton are wired here.
        Dim oButton As ToolStripButton = TryCast(sender, ToolStripButton)

        RaiseEvent E_ToolStripButtonClick(oButton)
    End Sub

    Public Sub M_AddToolBarSeparator()
        Me.ToolStrip1.Items.Add(New ToolStripSeparator)
    End Sub

    ''' <summary>
    ''' Builds a design-time preview of the grid. It runs on visibility changes and from the
    ''' P_GrdHeaders setter, and prefers P_GrdFields over the older arrays when that list has
    ''' entries.
    ''' </summary>
    Private Sub ET_C_GridCmd_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        'Solo recuperamos las cabeceras en desing mode
        If DesignMode Then
            With New ET_ControlsFunctions
                If Not _GrdFields Is Nothing AndAlso _GrdFields.Count > 0 Then
                    .GrdInitDesignMode(grd_Datos, _GrdFields)
                Else
                    .GrdOldInitDesignMode(grd_Datos, P_GrdHeaders, P_GrdColumnStyles, P_GrdColumnWidths)
                End If
            End With
        End If
    End Sub

    Public Sub M_RefrescaEstilo()
        ' Delegates to the shared style refresh in ET_C_Funciones.
        ET_C_Funciones.M_RefrescaEstilo(grd_Datos)
    End Sub

    Private Sub grd_Datos_StyleChanged(sender As Object, e As EventArgs) Handles grd_Datos.StyleChanged
        RaiseEvent E_StyleChanged()
    End Sub

    ''' <summary>
    ''' Makes the grid read-only, clears AllowEdit on each field and turns off New and Delete
    ''' through their properties, which also updates the buttons and menu items. Open and the
    ''' exports stay as they were.
    ''' </summary>
    Public Overrides Sub M_DisableControl()

        grd_Datos.AllowEditing = False
        For Each oField As ET_C_Grid.GrdField In P_GrdFields
            oField.AllowEdit = False
        Next
        'Boton nuevo y borrar desactivados
        P_EnabledNew = False
        P_EnabledDelete = False
    End Sub
End Class
