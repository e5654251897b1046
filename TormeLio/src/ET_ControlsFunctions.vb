' Helpers for C1 grids and workbooks. They export a C1FlexGrid or a C1XLBook to an Excel file and
' open it, and they lay out grid columns from header and style arrays or from field lists. They
' also store each user's grid layout (column order, visibility, width, sort, filter) as XML in
' Sys_GridCfg through a BrisaNex object. M_GridSetConfig returns the sgf_id of the row it read, or
' 0. M_GridSaveConfig takes that id by reference, updates the same row or appends a new one, and
' writes the id back. Both init methods call GrdCreaEstilos before applying the style names it
' defines.
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.IO
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Input
Imports BrisaNex
Imports QuaneDex

Public Class ET_ControlsFunctions
    Public Sub New()

    End Sub


    <System.ComponentModel.Description("Exportación a excel del grid indicado")> _
    Public Sub M_ExportGrdToExcel(ByRef oGrd As C1.Win.C1FlexGrid.C1FlexGrid, Optional n_mode As Short = 0, Optional Path_File As String = "")

        Dim loc_exportResult As Boolean
        Dim cPathFile As String
        cPathFile = Path_File

        ' With no path given, mode 0 asks the user through a save dialog and any other mode builds
        ' a file name itself. A cancelled dialog leaves the path empty, so nothing is saved or
        ' opened.
        If String.IsNullOrEmpty(cPathFile) Then
            cPathFile = String.Empty

            If n_mode = 0 Then
                Dim oDialog As New SaveFileDialog

                oDialog.DefaultExt = "xls"
                oDialog.Filter = "Excel (*.xls)|*.xls"

                If oDialog.ShowDialog() = DialogResult.OK Then
                    cPathFile = oDialog.FileName
                End If

                oDialog = Nothing

            Else
                ' Leave it in the Internet cache to drag and drop from there to anywhere else
                cPathFile = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache), Now.ToString("yyyyMMddHHmmssffff") + ".xls")
            End If

        End If

        If Not String.IsNullOrEmpty(cPathFile) Then
            Try

                ' Only visible rows and columns are written, and fixed cells such as headers are
                ' included. A failure shows message 53 and returns before anything is opened.
                oGrd.SaveGrid(cPathFile, C1.Win.C1FlexGrid.FileFormatEnum.Excel, C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells Or C1.Win.C1FlexGrid.FileFlags.VisibleOnly)

                loc_exportResult = True
            Catch ex As Exception
                TormeLioMsg.M_WinControlsMsg(53, ex.Message, "")
                Exit Sub
            End Try

            ' Done, show what we did
            Try
                ' Opening the path through the shell launches the application associated with the
                ' file type. If that fails, message 54 is shown.
                System.Diagnostics.Process.Start(cPathFile)
            Catch ex As Exception
                TormeLioMsg.M_WinControlsMsg(54, ex.Message, "")
                Exit Sub
            End Try
        End If

    End Sub

    <System.ComponentModel.Description("Exportación a excel del libro indicado")> _
    Public Sub M_ExportC1Book(ByRef oC1Book As C1.C1Excel.C1XLBook, Optional n_mode As Short = 0, Optional Path_File As String = "")

        Dim loc_exportResult As Boolean
        Dim cPathFile As String
        cPathFile = Path_File

        ' Path handling follows the same rules as M_ExportGrdToExcel, using .xlsx for the cache
        ' file name.
        If String.IsNullOrEmpty(cPathFile) Then
            cPathFile = String.Empty

            If n_mode = 0 Then
                Dim oDialog As New SaveFileDialog

                oDialog.DefaultExt = "xls"
                oDialog.Filter = "Excel (*.xlsx)|*.xlsx"

                If oDialog.ShowDialog() = DialogResult.OK Then
                    cPathFile = oDialog.FileName
                End If

                oDialog = Nothing

            Else
                ' Leave it in the Internet cache to drag and drop from there to anywhere else
                cPathFile = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache), Now.ToString("yyyyMMddHHmmssffff") + ".xlsx")
            End If

        End If

        If Not String.IsNullOrEmpty(cPathFile) Then
            Try
                ' Always saved in Xlsx format, whatever extension the chosen path has.
                oC1Book.Save(cPathFile, FileFormat.Xlsx)

                loc_exportResult = True
            Catch ex As Exception
                TormeLioMsg.M_WinControlsMsg(53, ex.Message, "")
                Exit Sub
            End Try

            ' Done, show what we did
            Try
                System.Diagnostics.Process.Start(cPathFile)
            Catch ex As Exception
                TormeLioMsg.M_WinControlsMsg(54, ex.Message, "")
                Exit Sub
            End Try
        End If

    End Sub

    <System.ComponentModel.Description("Nuevo metodo para cargar un grid con un datatable y la propiedad P_GrdFields")> _
  Public Sub M_GrdReset2(ByRef oGrd As C1FlexGrid, ByRef dtData As DataTable, _grdFields As List(Of ET_C_Grid.GrdField), ByVal oGrdConfig As ET_C_Grid.GrdConfig)
        ET_C_Funciones.M_GrdReset2(oGrd, dtData, _grdFields, oGrdConfig)
    End Sub

    Public Sub GrdCreaEstilos(ByRef oGrd As C1.Win.C1FlexGrid.C1FlexGrid)
        With oGrd

            ' Each style is looked up by name first, so repeated calls create it only once.
            If .Styles("ET_HeaderBoldStyle1") Is Nothing Then
                Dim cellStyle As C1.Win.C1FlexGrid.CellStyle
                cellStyle = .Styles.Add("ET_HeaderBoldStyle1")
                cellStyle.Font = New Font("Verdana", 8, FontStyle.Bold)
                cellStyle.ForeColor = Color.Black
                cellStyle = Nothing
            End If

            If .Styles("ET_RedStyle1") Is Nothing Then
                Dim cellStyle As C1.Win.C1FlexGrid.CellStyle

                ' Based on the Normal style, so it keeps Normal's other settings and changes only
                ' font and colour.
                cellStyle = .Styles.Add("ET_RedStyle1", .Styles("Normal"))
                cellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
                cellStyle.ForeColor = Color.Red

                cellStyle = Nothing
            End If
        End With
    End Sub

    Public Sub GrdOldInitDesignMode(ByRef oGrd As C1.Win.C1FlexGrid.C1FlexGrid, ByVal aGrdHeaders() As String, ByVal aGrdColumnStyles() As String, ByVal aGrdColumnWidths() As Integer)
        ' Headers and styles must both be non-empty, otherwise the grid is left untouched.
        If Not aGrdHeaders Is Nothing AndAlso _
              aGrdHeaders.Length > 0 AndAlso _
              Not aGrdColumnStyles Is Nothing AndAlso _
              aGrdColumnStyles.Length > 0 Then

            'por defecto
            With oGrd
                .BeginInit()
                ' One column more than the headers because column 0 is left unassigned and headers
                ' go to f+1. For example, 3 headers give Cols.Count 4 with captions in columns 1
                ' to 3.
                .Cols.Count = aGrdHeaders.Length + 1
                .ExtendLastCol = True

                Me.GrdCreaEstilos(oGrd)

                For f = 0 To aGrdHeaders.Length - 1
                    .Cols(f + 1).Caption = aGrdHeaders(f)
                    ' Missing widths are allowed; those columns keep their current width.
                    If f <= aGrdColumnWidths.Length - 1 Then
                        .Cols(f + 1).WidthDisplay = aGrdColumnWidths(f)
                    End If

                    If aGrdColumnStyles.Length > f Then
                        ' A style string equal to its own upper-case form marks the header cell
                        ' bold. "N" and "9" qualify; "n" does not.
                        If aGrdColumnStyles(f).Equals(aGrdColumnStyles(f).ToUpper) Then
                            .SetCellStyle(0, f + 1, "ET_HeaderBoldStyle1")
                        End If
                    Else
                        ' Shown once for each header that has no matching entry in the styles
                        ' array.
                        MessageBox.Show("Propiedad de P_GrdStyles mal configurada en grid " & oGrd.Name, "WinControls", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    End If


                Next

                ' EndInit pairs with BeginInit above so the column changes are applied as one
                ' batch.
                .EndInit()
            End With
        End If

    End Sub

    Public Sub GrdInitDesignMode(ByRef oGrd As C1.Win.C1FlexGrid.C1FlexGrid, ByVal grdFields As List(Of ET_C_Grid.GrdField))
        Dim oFld As ET_C_Grid.GrdField

        If Not grdFields Is Nothing AndAlso _
                  grdFields.Count > 0 Then

            'por defecto
            With oGrd
                .BeginInit()
                ' Same column offset as GrdOldInitDesignMode. Here the header is bold when the
                ' field allows editing.
                .Cols.Count = grdFields.Count + 1
                .ExtendLastCol = True

                Me.GrdCreaEstilos(oGrd)

                For f = 0 To grdFields.Count - 1
                    .Cols(f + 1).WidthDisplay = grdFields(f).Width
                    .Cols(f + 1).Caption = grdFields(f).Caption
                    If grdFields(f).AllowEdit Then
                        .SetCellStyle(0, f + 1, "ET_HeaderBoldStyle1")
                    End If

                Next

                .EndInit()
            End With
        End If
    End Sub

    Public Function M_GrdGetMyType(cStyle As String) As ET_C_Grid.GrdField.TiposGrid
        Return ET_C_Funciones.M_GrdGetMyType(cStyle)
    End Function


    ''' <summary>
    ''' The config is found by the key FormName.GridName together with the user id. The function
    ''' returns the row's sgf_id, or 0 when no row exists, so M_GridSaveConfig knows whether to
    ''' update or append.
    ''' </summary>
    Public Function M_GridSetConfig(oData As BrisaNex.BrisaNex, ByRef oGrd As C1.Win.C1FlexGrid.C1FlexGrid, ByVal syu_id As Integer, FormName As String, GridName As String) As Integer
        Dim SqlPars(1) As SqlClient.SqlParameter
        Dim lastID As Integer
        Dim getXML As String
        Dim rsData As List(Of Object)
        Dim oXML As Xml.XmlDocument
        Dim oNodeList As Xml.XmlNodeList
        Dim oNode, oNode2 As Xml.XmlNode
        Dim oGrdCol As C1.Win.C1FlexGrid.Column
        Dim f, x, newcolWidth As Integer

        SqlPars(0) = New SqlClient.SqlParameter("loGridName", SqlDbType.Char)
        SqlPars(0).Value = FormName & "." & GridName

        SqlPars(1) = New SqlClient.SqlParameter("loSyuId", SqlDbType.Int)
        SqlPars(1).Value = syu_id

        lastID = 0
        getXML = String.Empty

        ' rsData is read by position in the select list: 0 is the id, 1 the column XML and 2 the
        ' filter definition.
        rsData = oData.M_DBSQLExecReader("select sgf_id, sgf_colcfg, sgf_colflt from Sys_GridCfg where sgf_name = @loGridName and sgf_syu_id = @losyuid", SqlPars)

        If rsData.Count > 0 Then
            lastID = CInt(rsData(0))
            getXML = CStr(rsData(1)).TrimEnd()

            If Not String.IsNullOrEmpty(CStr(rsData(2)).TrimEnd()) Then

                ' Errors from applying a stored filter are swallowed, so a filter that no longer
                ' fits the grid does not stop the layout from loading.
                Try
                    oGrd.FilterDefinition = CStr(rsData(2)).TrimEnd()
                    oGrd.ApplyFilters()
                Catch ex As Exception

                End Try
            End If

        End If
        rsData = Nothing


        If Not String.IsNullOrEmpty(getXML) Then
            oXML = New Xml.XmlDocument
            ' With no resolver, LoadXml does not fetch external DTDs or entities referenced by the
            ' stored XML.
            oXML.XmlResolver = Nothing
            oXML.LoadXml(getXML)

            oNodeList = oXML.GetElementsByTagName("GridColCfg")

            ' Exactly one GridColCfg element is expected. Each of its children describes one
            ' column by name, and columns the grid no longer has are skipped.
            If oNodeList.Count = 1 Then
                For f = 0 To oNodeList.Item(0).ChildNodes.Count - 1

                    oNode = oNodeList.Item(0).ChildNodes.Item(f).Attributes.GetNamedItem("Name")
                    If Not oNode Is Nothing AndAlso Not String.IsNullOrEmpty(oNode.InnerText) Then
                        oGrdCol = oGrd.Cols(oNode.InnerText)
                        If Not oGrdCol Is Nothing Then
                            oNode = oNodeList.Item(0).ChildNodes.Item(f).Attributes.GetNamedItem("SafeIndex")
                            If Not oNode Is Nothing AndAlso Not String.IsNullOrEmpty(oNode.InnerText) Then
                                ' A stored index past the end is clamped to the last column. For
                                ' example, with Cols.Count 5 and SafeIndex 7, the column moves to
                                ' 4. Moves run in stored order, so a later move can shift columns
                                ' placed earlier.
                                If oGrd.Cols.Count > CInt(oNode.InnerText) Then
                                    oGrdCol.Move(CInt(oNode.InnerText))
                                Else
                                    oGrdCol.Move(oGrd.Cols.Count - 1)
                                End If
                            End If

                            oNode = oNodeList.Item(0).ChildNodes.Item(f).Attributes.GetNamedItem("Visible")
                            If Not oNode Is Nothing AndAlso Not String.IsNullOrEmpty(oNode.InnerText) Then
                                ' Expects the "True"/"False" text that M_GridSaveConfig writes
                                ' with Boolean.ToString.
                                oGrdCol.Visible = CBool(oNode.InnerText)
                            End If

                            oNode = oNodeList.Item(0).ChildNodes.Item(f).Attributes.GetNamedItem("Width")
                            If Not oNode Is Nothing AndAlso Not String.IsNullOrEmpty(oNode.InnerText) Then
                                newcolWidth = CInt(oNode.InnerText)
                                ' Widths of 5 or less are ignored, so a collapsed column keeps its
                                ' current width instead.
                                If newcolWidth > 5 Then
                                    oGrdCol.WidthDisplay = newcolWidth
                                End If
                            End If

                        End If
                    End If
                Next


            End If
            oNodeList = Nothing


            oNodeList = oXML.GetElementsByTagName("GridSortCfg")
            If oNodeList.Count = 1 Then
                Dim ColName As String
                Dim SortFlags As C1.Win.C1FlexGrid.SortFlags
                Dim nIndex As Integer

                ' Both Name and SortFlags attributes are read without a null check.
                ColName = oNodeList.Item(0).Attributes.GetNamedItem("Name").InnerText

                ' The stored number is compared with SortFlags.Descending, so the "2" the writer
                ' stores for descending must equal that enum value. Any other value sorts
                ' ascending.
                If CShort(oNodeList.Item(0).Attributes.GetNamedItem("SortFlags").InnerText) = C1.Win.C1FlexGrid.SortFlags.Descending Then
                    SortFlags = C1.Win.C1FlexGrid.SortFlags.Descending
                Else
                    SortFlags = C1.Win.C1FlexGrid.SortFlags.Ascending
                End If

                nIndex = oGrd.Cols.IndexOf(ColName)

                ' A sort column that no longer exists gives -1 and no sort is applied.
                If nIndex > -1 Then
                    oGrd.Sort(SortFlags, nIndex)
                End If
            End If
            oNodeList = Nothing

        End If

        Return lastID
    End Function

    ''' <summary>
    ''' sgf_id should be the value M_GridSetConfig returned. On exit it holds the id of the row that
    ''' was written.
    ''' </summary>
    Public Sub M_GridSaveConfig(oData As BrisaNex.BrisaNex, ByRef oGrd As C1.Win.C1FlexGrid.C1FlexGrid, ByVal syu_id As Integer, FormName As String, GridName As String, ByRef sgf_id As Integer)
        Dim SqlPars(3) As SqlClient.SqlParameter
        Dim cGridConfigXML, cGridFiltersXML As String
        Dim rsData As DataTable
        Dim orRow As DataRow = Nothing
        Dim ReturnVal As Integer
        Dim oCol As C1.Win.C1FlexGrid.Column

        ' With a known id, the table is loaded with it and its rows are scanned for one whose
        ' first column equals sgf_id.
        If sgf_id > 0 Then
            oData.M_DBCreate("Sys_GridCfg", sgf_id)
            For Each oRowTable As DataRow In oData.Tables("Sys_GridCfg").Rows
                If CInt(oRowTable(0)).Equals(sgf_id) Then
                    orRow = oRowTable
                    Exit For
                End If
            Next
        End If

        If orRow Is Nothing Then
            ' no lo encontro o nunca salvo los cambios
            oData.M_DBCreate("Sys_GridCfg")
            orRow = oData.M_DBAppend("Sys_GridCfg", True) 'TRUE: INDICA QUE QUIERE MANEJAR EL TABLA CON QSSR. (CAMPO DE ID TIPO IDENTITY)
        End If

        cGridFiltersXML = oGrd.FilterDefinition
        ' The XML is built by string concatenation in the shape M_GridSetConfig parses: a GridCfg
        ' root, one GridColCfg with a Col element per column, and an optional GridSortCfg.
        cGridConfigXML = "<GridCfg>" & Environment.NewLine & _
                              vbTab & "<GridColCfg>"

        For Each oCol In oGrd.Cols
            ' Every column is written, hidden ones included, so visibility can be restored later.
            ' SafeIndex records the column's current position.
            cGridConfigXML = cGridConfigXML & vbTab & vbTab & "<Col Name = """ & oCol.Name & """ SafeIndex = """ & oCol.SafeIndex.ToString() & """ Visible = """ & oCol.Visible.ToString() & """ Width = """ & oCol.WidthDisplay.ToString() & """ />" & Environment.NewLine
        Next

        cGridConfigXML = cGridConfigXML & "</GridColCfg>"

        ' A sort is stored only when the grid has a sort column with a non-empty name. Descending
        ' is written as "2" and everything else as "1".
        If Not oGrd.SortColumn Is Nothing AndAlso Not String.IsNullOrEmpty(oGrd.SortColumn.Name) Then
            cGridConfigXML = cGridConfigXML & _
                            Environment.NewLine & _
                            vbTab & "<GridSortCfg Name = """ & oGrd.SortColumn.Name & """"
            If oGrd.SortColumn.Sort = SortFlags.Descending Then
                cGridConfigXML = cGridConfigXML & " SortFlags = ""2"""
            Else
                cGridConfigXML = cGridConfigXML & " SortFlags = ""1"""
            End If
            cGridConfigXML = cGridConfigXML & "></GridSortCfg>"
        End If


        cGridConfigXML = cGridConfigXML & Environment.NewLine & _
                                          "</GridCfg>"


        With orRow

            .Item("sgf_syu_id") = syu_id
            .Item("sgf_name") = FormName & "." & GridName
            .Item("sgf_colcfg") = cGridConfigXML
            .Item("sgf_colflt") = cGridFiltersXML

            .Item("Q_Updated") = True

            ' The row's first column is copied back to the caller before saving, so the next save
            ' can find this row again.
            sgf_id = CInt(.Item(0))

        End With


        ' The table is saved before it is closed; closing first would discard the pending row.
        oData.M_DBSave2("Sys_GridCfg")
        oData.M_DBClose("Sys_GridCfg")
 
    End Sub

End Class
