Imports System.Reflection
Imports C1.Win.C1FlexGrid
Imports TormeLio
Imports Xunit
Imports Tipo = TormeLio.ET_C_Grid.GrdField.TiposGrid

''' <summary>
''' The grids of the program: an ET_C_Grid showing a table through its GrdField definitions, a
''' grid's sort kept in Sys_GridCfg, and a search screen showing its query's rows.
''' </summary>
<Collection("Database")>
Public Class GridTests
    Implements IDisposable

    Private Const IdUsuario As Integer = 910801
    Private ReadOnly oData As BrisaNex.BrisaNex = Database.NewData()

    Public Sub New()
        ' The program works in Spanish formats (_WinMain_E_App_Init).
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Dispose()
    End Sub

    ' Each test's saved layouts and user go.
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each cSql In {"delete from Sys_GridCfg where sgf_syu_id = @syu", "delete from Sys_User where syu_id = @syu"}
            Assert.True(oData.M_DBSQLWrite(cSql, {Database.P("@syu", IdUsuario)}), oData.P_ErrorDescription)
        Next
    End Sub

    ' A grid of these fields, with the table's id column, on a form of the program.
    Private Shared Function Rejilla(oForm As Form) As ET_C_Grid
        Dim oGrid As New ET_C_Grid With {.P_GrdIdColumn = "id", .Dock = DockStyle.Fill}
        For Each oCampo In {Tuple.Create("nombre", Tipo.TipoString, True), Tuple.Create("importe", Tipo.TipoDecimal, True),
                            Tuple.Create("fecha", Tipo.TipoDate, True), Tuple.Create("nota", Tipo.TipoString, False)}
            oGrid.P_GrdFields.Add(New ET_C_Grid.GrdField With {.Field = oCampo.Item1, .Caption = oCampo.Item1, .DataType = oCampo.Item2,
                                                               .IsVisible = oCampo.Item3, .Width = 90})
        Next
        oForm.Controls.Add(oGrid)
        oForm.Show()
        Return oGrid
    End Function

    Private Shared Function Tabla(ParamArray aFilas()() As Object) As DataTable
        Dim dtData As New DataTable("Datos")
        dtData.Columns.Add("id", GetType(Integer))
        dtData.Columns.Add("nombre", GetType(String))
        dtData.Columns.Add("importe", GetType(Decimal))
        dtData.Columns.Add("fecha", GetType(Date))
        dtData.Columns.Add("nota", GetType(String))
        For Each aFila In aFilas
            dtData.Rows.Add(aFila)
        Next
        Return dtData
    End Function

    ' The text a cell shows on screen (the grid's view lists the data rows under the header).
    Private Shared Function Texto(oFlex As C1FlexGrid, nRow As Integer, nCol As Integer) As String
        Dim oView = oFlex.Controls.OfType(Of DataGridView).Single
        Return CStr(oView.Rows(nRow - 1).Cells(nCol).FormattedValue)
    End Function

    Private Shared Function Nombres(oFlex As C1FlexGrid) As String()
        Return Enumerable.Range(1, oFlex.Rows.Count - 1).Select(Function(r) CStr(oFlex(r, "nombre"))).ToArray
    End Function

    ''' <summary>
    ''' M_GrdReset2 shows each row of the table in the field's format, 1/1/1900 as an empty date,
    ''' keeps a field with IsVisible False hidden, and carries the id in hidden column 1, from
    ''' which the selected row's id and data row are taken.
    ''' </summary>
    <Fact>
    Public Sub Grid_ShowsTheTableRowsInTheFieldsFormats()
        Using oForm As New QuaneDex.ET_F_BaseClass
            Dim oGrid = Rejilla(oForm)
            oGrid.M_GrdReset2(Tabla({7, "Beta", 1234567.5D, #12/5/2025#, "oculta"}, {3, "Alfa", 0.5D, #1/1/1900#, "otra"}))
            Dim oFlex = oGrid.grd_Datos

            Assert.Equal(3, oFlex.Rows.Count)
            Assert.Equal({"Beta", "1.234.567,50", "05/12/2025"}, {"nombre", "importe", "fecha"}.Select(Function(c) Texto(oFlex, 1, oFlex.Cols.IndexOf(c))))
            Assert.Equal({"Alfa", "0,50", ""}, {"nombre", "importe", "fecha"}.Select(Function(c) Texto(oFlex, 2, oFlex.Cols.IndexOf(c))))
            Assert.False(oFlex.Cols("nota").Visible)
            Assert.Equal("oculta", oFlex(1, "nota"))

            Assert.Equal("id", oFlex.Cols(1).Name)
            Assert.False(oFlex.Cols(1).Visible)
            oFlex.Select(2, 2)
            Assert.Equal(3, oGrid.P_SelectedId)
            Assert.Equal("Alfa", oGrid.M_GrdGetSelectedRow()("nombre"))
        End Using
    End Sub

    Private Function Guardado(nId As Integer) As String
        Dim lstFila = oData.M_DBSQLExecReader("select sgf_colcfg from Sys_GridCfg where sgf_id = @id", {Database.P("@id", nId)})
        Return CStr(lstFila(0))
    End Function

    ''' <summary>
    ''' The sort saved by M_GridSaveConfig (Descending stored as "2") is applied by M_GridSetConfig
    ''' to the same form's grid for the same user; saving again with the returned id rewrites that
    ''' row (Ascending as "1").
    ''' </summary>
    <Fact>
    Public Sub GridConfig_SavesTheSortAndReadsItBack()
        Dim oFunciones As New ET_ControlsFunctions
        Dim nId As Integer = 0
        Using oForm As New QuaneDex.ET_F_BaseClass
            Dim oGrid = Rejilla(oForm)
            oGrid.M_GrdReset2(Tabla({1, "Beta", 1D, Nothing, ""}, {2, "Alfa", 2D, Nothing, ""}, {3, "Gamma", 3D, Nothing, ""}))
            Dim oFlex = oGrid.grd_Datos
            oFlex.Sort(SortFlags.Descending, oFlex.Cols.IndexOf("nombre"))
            oFunciones.M_GridSaveConfig(oData, oFlex, IdUsuario, "GridTests", "grd_Datos", nId)
        End Using
        Assert.True(nId > 0, oData.P_ErrorDescription)
        Assert.Contains("SortFlags = ""2""", Guardado(nId))

        Using oForm As New QuaneDex.ET_F_BaseClass
            Dim oGrid = Rejilla(oForm)
            oGrid.M_GrdReset2(Tabla({1, "Beta", 1D, Nothing, ""}, {2, "Alfa", 2D, Nothing, ""}, {3, "Gamma", 3D, Nothing, ""}))
            Dim oFlex = oGrid.grd_Datos
            Assert.Equal(nId, oFunciones.M_GridSetConfig(oData, oFlex, IdUsuario, "GridTests", "grd_Datos"))
            Assert.Equal({"Gamma", "Beta", "Alfa"}, Nombres(oFlex))
            Assert.Equal(SortFlags.Descending, oFlex.SortColumn.Sort)

            oFlex.Sort(SortFlags.Ascending, oFlex.Cols.IndexOf("nombre"))
            Dim nOtroId As Integer = nId
            oFunciones.M_GridSaveConfig(oData, oFlex, IdUsuario, "GridTests", "grd_Datos", nOtroId)
            Assert.Equal(nId, nOtroId)
        End Using
        Assert.Contains("SortFlags = ""1""", Guardado(nId))
        Assert.Equal(1L, CLng(oData.M_DBSQLExecReader("select count(*) from Sys_GridCfg where sgf_syu_id = @syu", {Database.P("@syu", IdUsuario)})(0)))
    End Sub

    Private Shared Function Ctl(Of T)(oForm As Object, cName As String) As T
        Return CType(oForm.GetType.GetProperty(cName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(oForm, Nothing), T)
    End Function

    ''' <summary>
    ''' The Usuarios search (Sys_SearchForms 2), opened as M_App_DoForm opens it, shows the rows of
    ''' its query under its headers and counts them in the caption; the search box keeps the rows
    ''' whose chosen column holds the text.
    ''' </summary>
    <Fact>
    Public Sub SearchForm_ShowsTheRowsOfItsQuery()
        Assert.True(oData.M_DBSQLWrite("insert into Sys_User (syu_id, syu_name, syu_fullna, syu_active) values (@syu, 'Zz búsqueda', 'Usuario de la búsqueda', 0)",
                                       {Database.P("@syu", IdUsuario)}), oData.P_ErrorDescription)
        Dim nUsuarios = CInt(oData.M_DBSQLExecReader("select count(*) from Sys_User")(0))

        Using oScreens As New Screens
            ' As the menu's Usuarios item opens it (mn_Cfg_Usuarios).
            Dim oSearch = oScreens.Open(Of CyriNex._Search)(2)
            Dim oFlex = oSearch.grd_Datos

            Assert.Equal("Usuarios (" & nUsuarios & ")", oSearch.Text)
            Assert.Equal({"Activo", "Usuario", "Nombre completo"}, Enumerable.Range(2, 3).Select(Function(c) oFlex.Cols(c).Caption))
            Dim nFila = Enumerable.Range(1, oFlex.Rows.Count - 1).Single(Function(r) CStr(oFlex(r, 3)).TrimEnd = "Zz búsqueda")
            Assert.Equal(IdUsuario, CInt(oFlex(nFila, 1)))
            Assert.Equal(False, oFlex(nFila, 2))
            Assert.Equal("Usuario de la búsqueda", Texto(oFlex, nFila, 4).TrimEnd)

            Ctl(Of ToolStripComboBox)(oSearch, "cbo_Cols").Text = "Usuario"
            Ctl(Of ToolStripTextBox)(oSearch, "txt_Buscar").Text = "zz bús"
            Ctl(Of ToolStripButton)(oSearch, "bt_Find").PerformClick()
            Assert.Equal("Usuarios (1)", oSearch.Text)
            Assert.Equal({nFila}, Enumerable.Range(1, oFlex.Rows.Count - 1).Where(Function(r) oFlex.Rows(r).Visible))
            oScreens.Check()
        End Using
    End Sub

    ' A click of the mouse on a grid cell, as the view receives it from the window.
    Private Shared Sub Pulsa(oFlex As C1FlexGrid, nRow As Integer, nCol As Integer)
        Dim oView = oFlex.Controls.OfType(Of DataGridView).Single
        Dim oRect = oView.GetCellDisplayRectangle(nCol, nRow - 1, False)
        Dim oArgs As New MouseEventArgs(MouseButtons.Left, 1, oRect.X + oRect.Width \ 2, oRect.Y + oRect.Height \ 2, 0)
        For Each cEvento In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(cEvento, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oView, {oArgs})
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A click on an editable Boolean field's check box of an ET_C_Grid bound by M_GrdReset2 ticks
    ''' the shown table's row, where the edit screens read the ticks (Sys_Grp_Edi's marca).
    ''' </summary>
    <Fact>
    Public Sub Grid_ClickOnACheckTicksTheTableRow()
        Using oForm As New QuaneDex.ET_F_BaseClass
            Dim oGrid As New ET_C_Grid With {.P_GrdIdColumn = "id", .Dock = DockStyle.Fill}
            oGrid.P_GrdFields.Add(New ET_C_Grid.GrdField With {.Field = "marca", .Caption = "Marca", .DataType = Tipo.TipoBoolean, .AllowEdit = True, .Width = 50})
            oGrid.P_GrdFields.Add(New ET_C_Grid.GrdField With {.Field = "nombre", .Caption = "Usuario", .DataType = Tipo.TipoString, .Width = 200})
            oForm.Controls.Add(oGrid)
            oForm.Show()
            Dim dtData As New DataTable("Grd_Usuarios")
            dtData.Columns.Add("id", GetType(Integer))
            dtData.Columns.Add("nombre", GetType(String))
            dtData.Columns.Add("marca", GetType(Boolean))
            dtData.Rows.Add(1, "Alfa", False)
            dtData.Rows.Add(2, "Beta", False)
            oGrid.M_GrdReset2(dtData)
            Application.DoEvents()

            Pulsa(oGrid.grd_Datos, 2, 2)
            Assert.Equal({False, True}, dtData.Rows.Cast(Of DataRow).Select(Function(r) CBool(r("marca"))))
            Assert.Equal(1, dtData.Select("marca=True").Length)
        End Using
    End Sub

    ''' <summary>
    ''' A click on a column header of an ET_C_Grid sorts its rows by that column, a second click
    ''' the other way, and each sort refreshes the grid's screen (AfterSort, E_GrdDataRefresh).
    ''' </summary>
    <Fact>
    Public Sub Grid_ClickOnAHeaderSortsByThatColumn()
        Using oForm As New QuaneDex.ET_F_BaseClass
            Dim oGrid = Rejilla(oForm)
            oGrid.M_GrdReset2(Tabla({1, "Beta", 1D, Nothing, ""}, {2, "Alfa", 2D, Nothing, ""}, {3, "Gamma", 3D, Nothing, ""}))
            Application.DoEvents()
            Dim nRefrescos As Integer = 0
            AddHandler oGrid.E_GrdDataRefresh, Sub() nRefrescos += 1
            Dim oFlex = oGrid.grd_Datos

            Pulsa(oFlex, 0, oFlex.Cols.IndexOf("nombre"))
            Assert.Equal({"Alfa", "Beta", "Gamma"}, Nombres(oFlex))
            Pulsa(oFlex, 0, oFlex.Cols.IndexOf("nombre"))
            Assert.Equal({"Gamma", "Beta", "Alfa"}, Nombres(oFlex))
            Assert.Equal(2, nRefrescos)
        End Using
    End Sub

    ''' <summary>
    ''' A time control on an empty TimeSpan column starts with the time of day of its Date default.
    ''' </summary>
    <Fact>
    Public Sub Control_EmptyTimeColumnTakesTheDefaultsTime()
        Using oForm As New QuaneDex.ET_F_BaseClass With {.P_Data = oData}
            Dim dtHoras = oData.Tables.Add("HORAS")
            dtHoras.Columns.Add("id", GetType(Integer))
            dtHoras.Columns.Add("Q_New", GetType(Boolean))
            dtHoras.Columns.Add("hora", GetType(TimeSpan))
            dtHoras.Rows.Add(5, False, DBNull.Value)
            Dim oHora As ET_C_BaseControl = New ET_C_Date With {.P_DbTable = "HORAS", .P_DBField = "hora", .P_DBId = 5}
            oHora.P_DefaultValue = #1/1/1900 14:05:30#
            oForm.Controls.Add(oHora)

            Assert.Equal(New TimeSpan(14, 5, 30), oHora.M_GetMyInitialValue())
            Assert.Equal(New TimeSpan(14, 5, 30), dtHoras.Rows(0)("hora"))
        End Using
    End Sub

    ''' <summary>
    ''' Text longer than the field, typed in an ET_C_Grid filled from the form's table, is cut to the
    ''' field's length in the table and in the cell the user sees.
    ''' </summary>
    <Fact>
    Public Sub Grid_CutsTextLongerThanTheFieldInTheTableAndTheCell()
        Using oForm As New QuaneDex.ET_F_BaseClass With {.P_Data = oData}
            Dim dtData As New DataTable("GRD_CORTA")
            dtData.Columns.Add("id", GetType(Integer))
            dtData.Columns.Add("nombre", GetType(String)).MaxLength = 5
            dtData.Rows.Add(1, "Alfa")
            oData.Tables.Add(dtData)
            Dim oGrid As New ET_C_Grid With {.P_GrdIdColumn = "id", .P_GrdColumns = {"nombre"}, .P_GrdColumnStyles = {"T"}, .Dock = DockStyle.Fill}
            oForm.Controls.Add(oGrid)
            oForm.Show()
            oGrid.M_GrdReset("GRD_CORTA")
            Dim oFlex = oGrid.grd_Datos

            oFlex.Controls.OfType(Of DataGridView).Single.Rows(0).Cells(2).Value = "ABCDEFG"
            Assert.Equal("ABCDE", dtData.Rows(0)("nombre"))
            Assert.Equal("ABCDE", oFlex(1, 2))
        End Using
    End Sub

    ''' <summary>
    ''' The picker of ET_C_DBTextBox hands back the table row of the chosen grid row also after a
    ''' click on a header has sorted the grid.
    ''' </summary>
    <Fact>
    Public Sub DBTextBoxPicker_AfterASortGivesTheChosenTableRow()
        Dim dtData As New DataTable("Resultado")
        dtData.Columns.Add("id", GetType(Integer))
        dtData.Columns.Add("nombre", GetType(String))
        dtData.Rows.Add(7, "Beta")
        dtData.Rows.Add(3, "Alfa")
        Using oForm As New ET_F_DBTextBox With {.P_Table = dtData}
            oForm.Show()
            Application.DoEvents()
            Dim oFlex = oForm.grd_Datos
            Pulsa(oFlex, 0, 2)
            Assert.Equal("Beta", oFlex(2, 2))
            oFlex.Select(2, 2)
            Ctl(Of Button)(oForm, "bt_Select").PerformClick()
            Assert.Equal(0, oForm.P_DialogResult)
        End Using
    End Sub

    ''' <summary>
    ''' P_AddEmptyValue set to True in the designer, which writes no line for it, is True when the
    ''' form runs.
    ''' </summary>
    <Fact>
    Public Sub CboDb_AddEmptyValueTrueInTheDesignerHoldsAtRunTime()
        Using oCbo As New ET_C_CboDb With {.P_AddEmptyValue = True}, oNew As New ET_C_CboDb
            Assert.False(ComponentModel.TypeDescriptor.GetProperties(oCbo)("P_AddEmptyValue").ShouldSerializeValue(oCbo))
            Assert.True(oNew.P_AddEmptyValue)
        End Using
    End Sub

    ''' <summary>
    ''' The dialog of an ET_C_CboTab's "add item" saves the confirmed text in the combo's list
    ''' (SYS_TAB2) with the next code and hands that code back to the combo.
    ''' </summary>
    <Fact>
    Public Sub CboTabDialog_SavesTheNewItemInTheList()
        Const nTab As Integer = 910802
        Try
            Using oScreens As New Screens, oForm As New QuaneDex.ET_F_BaseClass With {.P_Data = oData}
                oForm.Show()
                Dim oCbo As New ET_C_CboTab With {.P_SourceTab = nTab, .P_TmpTable = New DataTable}
                oForm.Controls.Add(oCbo)
                Dim oDlg As New ET_F_CboTab With {.Owner = oForm, .P_ET_CboTab = oCbo}
                oDlg.Show()
                Ctl(Of TextBox)(oDlg, "txt_NewItem").Text = "Elemento nuevo"
                Ctl(Of ET_C_Button)(oDlg, "cmd_Add").PerformClick()
                oScreens.Check()
                Assert.Equal(1, oCbo.P_FrmResultId)
                Assert.Equal({"Elemento nuevo", "1"}, oData.M_DBSQLExecReader("select tb2_name, tb2_code from Sys_Tab2 where tb2_tb1_id = @tab", {Database.P("@tab", nTab)}).Select(Function(o) CStr(o)))
            End Using
        Finally
            oData.M_DBSQLWrite("delete from Sys_Tab2 where tb2_tb1_id = @tab", {Database.P("@tab", nTab)})
        End Try
    End Sub

End Class
