' Provides a settings dialog for the cube grid on the parent DW_Cube form. It copies the cube's
' measures, row fields and column fields into three in-memory tables: GRD_MEDIDAS, GRD_FILAS and
' GRD_COLS. The user edits those tables through grids, radio buttons, check boxes and combos,
' while the cube stays unchanged. Grid row n always maps to table row n-1, because grid row 0 is
' the header. Setup must run first, since it builds the tables the handlers use. OK writes the
' tables back to the cube and closes, and Cancel closes without touching the cube.
Imports QuaneDex.Module1
Imports QuaneDex.ET_F_Main
Imports QuaneDex.ET_F_BaseClass
Imports BrisaNex.ET_BD_Consultas
Imports DataDynamics.DynamiCube.Interop


Public Class DW_CubeSettings
    Inherits QuaneDex.ET_F_BaseClass


#Region "Opciones"
    ''' <summary>
    ''' Each style radio handler acts only for the radio that becomes checked, not the one being
    ''' cleared, and only while the form is visible. Rows can therefore be loaded without writing to
    ''' the table.
    ''' </summary>
    Private Sub rdo_Style1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Style1.CheckedChanged
        If rdo_Style1.Checked And Visible Then
            rdo_StyleValid()
        End If
    End Sub

    Private Sub rdo_Style2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Style2.CheckedChanged
        If rdo_Style2.Checked And Visible Then
            rdo_StyleValid()
        End If
    End Sub

    Private Sub rdo_Style3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Style3.CheckedChanged
        If rdo_Style3.Checked And Visible Then
            rdo_StyleValid()
        End If
    End Sub
    ''' <summary>
    ''' Stores the checked display style, 1 to 3, in column 3 of the selected measure row. This is
    ''' the cube's DisplayAs plus one.
    ''' </summary>
    Private Sub rdo_StyleValid()
        Dim oTable As DataTable
        Dim nRow, nStyle As Integer

        oTable = P_Data.Tables(0)
        nStyle = 1 'By default
        If rdo_Style2.Checked Then
            nStyle = 2
        ElseIf rdo_Style3.Checked Then
            nStyle = 3
        End If
        ' The selected grid row is 1-based, so nRow - 1 gives the matching table row.
        nRow = grd_Medidas.grd_Datos.RowSel
        oTable.Rows(nRow - 1).Item(3) = nStyle
    End Sub

    ''' <summary>
    ''' The grid reports the visible cell as a string, and "False" maps to 0 and anything else to 1.
    ''' This keeps the visible check box in step with an edit made directly in the grid.
    ''' </summary>
    Private Sub grd_Medidas_E_ControlValid(nRow As Integer, nCol As Integer, cValue As String) Handles grd_Medidas.E_ControlValid
        Dim nChkValue As Integer = 1

        If cValue = "False" Then nChkValue = 0
        Me.chk_MedidaVisible.M_SetValue(nChkValue, False)
    End Sub

    ''' <summary>
    ''' Loads the selected measure row into the name box, the visible check box and the style
    ''' radios.
    ''' </summary>
    Private Sub grd_Medidas_E_RowChange() Handles grd_Medidas.E_RowChange
        Dim nRow As Integer = Me.grd_Medidas.grd_Datos.RowSel
        Dim nVisible As Integer
        Dim nStyle As Integer
        Dim oTable As DataTable
        Dim cMedida As String

        oTable = P_Data.Tables(0)
        ' Row 0 is the header, so when no data row is selected there is nothing to load.
        If nRow < 1 Then Exit Sub

        nVisible = 1
        ' Visibility is read from grid column 1 rather than the table, because the grid is what
        ' the user just edited.
        If Not CBool(Me.grd_Medidas.grd_Datos(nRow, 1)) Then nVisible = 0 'Visible
        nStyle = oTable.Rows(nRow - 1).Item(3) 'Estilo
        cMedida = oTable.Rows(nRow - 1).Item(1).ToString

        Me.txt_MedidaNombre.M_SetValue(cMedida, False)
        Me.chk_MedidaVisible.M_SetValue(nVisible, False)

        ' Checking a radio raises its CheckedChanged handler. With the form visible, that writes
        ' the same style back to column 3.
        Select Case nStyle
            Case 1
                rdo_Style1.Checked = True
            Case 2
                rdo_Style2.Checked = True
            Case 3
                rdo_Style3.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Mirrors the check box into both the grid cell, as a Boolean, and column 2 of the table row,
    ''' as 0 or 1.
    ''' </summary>
    Private Sub chk_MedidaVisible_E_ControlChange(nValue As Integer) Handles chk_MedidaVisible.E_ControlChange
        Dim oTable As DataTable
        Dim nRow As Integer
        Dim lVisible As Boolean = True

        oTable = P_Data.Tables(0)
        If nValue = 0 Then lVisible = False
        nRow = Me.grd_Medidas.grd_Datos.RowSel

        Me.grd_Medidas.grd_Datos(nRow, 1) = lVisible
        oTable.Rows(nRow - 1).Item(2) = nValue
    End Sub

    ''' <summary>
    ''' Marks every measure visible, in both the table and the grid. The check box is set to match,
    ''' whichever row is selected.
    ''' </summary>
    Private Sub cmd_All_E_Click() Handles cmd_All.E_Click
        Dim nRow As Integer
        Dim oTable As DataTable

        oTable = P_Data.Tables(0)
        ' Grid rows 1 to Count-1 match table rows 0 to Count-2.
        For nRow = 1 To Me.grd_Medidas.grd_Datos.Rows.Count - 1
            oTable.Rows(nRow - 1).Item(2) = 1
            Me.grd_Medidas.grd_Datos(nRow, 1) = True
        Next
        chk_MedidaVisible.M_SetValue(1, False)
    End Sub

    ''' <summary>
    ''' Same as the visible-all button, but hides every measure.
    ''' </summary>
    Private Sub cmd_None_E_Click() Handles cmd_None.E_Click
        Dim nRow As Integer
        Dim oTable As DataTable

        oTable = P_Data.Tables(0)
        For nRow = 1 To Me.grd_Medidas.grd_Datos.Rows.Count - 1
            oTable.Rows(nRow - 1).Item(2) = 0
            Me.grd_Medidas.grd_Datos(nRow, 1) = False
        Next
        chk_MedidaVisible.M_SetValue(0, False)
    End Sub

    ''' <summary>
    ''' Same guard as the style radios: only the newly checked radio, and only while visible.
    ''' </summary>
    Private Sub rdo_Col1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Col1.CheckedChanged
        If rdo_Col1.Checked And Visible Then
            rdo_ColValid()
        End If
    End Sub

    Private Sub rdo_Col2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Col2.CheckedChanged
        If rdo_Col2.Checked And Visible Then
            rdo_ColValid()
        End If
    End Sub

    Private Sub rdo_Col3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Col3.CheckedChanged
        If rdo_Col3.Checked And Visible Then
            rdo_ColValid()
        End If
    End Sub

    ''' <summary>
    ''' Stores the checked ranking style in column 1 of the selected GRD_COLS row. Style 1 means no
    ''' ranking, so the measure combo is also cleared to 0.
    ''' </summary>
    Private Sub rdo_ColValid()
        Dim oTable As DataTable
        Dim nRow, nStyle As Integer

        oTable = P_Data.Tables("GRD_COLS")
        nStyle = 1 'By default
        If Me.rdo_Col2.Checked Then
            nStyle = 2
        ElseIf Me.rdo_Col3.Checked Then
            nStyle = 3
        End If
        nRow = Me.grd_Cols.grd_Datos.RowSel
        oTable.Rows(nRow - 1).Item(1) = nStyle
        If nStyle = 1 Then Me.cbo_ColMedida.M_SetValue(0, False)
    End Sub

    ''' <summary>
    ''' Loads the selected column-field row into the name box, the footer check box, the measure
    ''' combo and the ranking radios.
    ''' </summary>
    Private Sub grd_Cols_E_RowChange() Handles grd_Cols.E_RowChange
        Dim nRow As Integer = Me.grd_Cols.grd_Datos.RowSel
        Dim oTable As DataTable
        Dim oDR As DataRow
        Dim nMedida, nOrder, nFooter, nRankOn As Integer
        Dim cCampo As String

        oTable = P_Data.Tables("GRD_COLS")

        If nRow < 1 Then Exit Sub

        ' The column layout is 0 = ranking measure, 1 = ranking style, 2 = always 0 after setup, 3
        ' = caption and 4 = footer visible.
        oDR = oTable.Rows(nRow - 1)
        nMedida = oDR(0)
        nOrder = oDR(1)
        nRankOn = oDR(2)
        cCampo = oDR(3).ToString
        nFooter = oDR(4)
        oDR = Nothing

        ' Style 1 means no ranking, so the combo shows 0 whatever measure is stored.
        If nOrder = 1 Then nMedida = 0

        Me.txt_ColNombre.M_SetValue(cCampo, False)
        Me.chk_ColFooter.M_SetValue(nFooter, False)
        Me.cbo_ColMedida.M_SetValue(nMedida, False)
        Select Case nOrder
            Case 1
                rdo_Col1.Checked = True
            Case 2
                rdo_Col2.Checked = True
            Case 3
                rdo_Col3.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Saves the chosen measure in column 0 and the current ranking style in column 1. Choosing 0
    ''' forces style 1, and the radios are then synced to the stored style.
    ''' </summary>
    Private Sub cbo_ColMedida_E_ControlValid(nValue As Integer) Handles cbo_ColMedida.E_ControlValid
        Dim nMedida, nRow, nOrder As Integer
        Dim oTable As DataTable

        oTable = P_Data.Tables("GRD_COLS")
        nRow = Me.grd_Cols.grd_Datos.RowSel
        nOrder = 1
        If Me.rdo_Col2.Checked Then
            nOrder = 2
        ElseIf Me.rdo_Col3.Checked Then
            nOrder = 3
        End If

        If nValue = 0 Then nOrder = 1 'Cualquier criterio de orden no vale si se visualiza la media.
        oTable.Rows(nRow - 1).Item(0) = nValue
        oTable.Rows(nRow - 1).Item(1) = nOrder

        Select Case nOrder
            Case 1
                rdo_Col1.Checked = True
            Case 2
                rdo_Col2.Checked = True
            Case 3
                rdo_Col3.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Adjusts only the radios, not the table. A blank entry (text of a single space) forces style
    ''' 1. Picking a real measure while style 1 is checked promotes it to style 2, so a measure
    ''' never sits with no ranking. For example, style 1 plus a measure gives style 2, and style 3
    ''' plus a measure stays 3.
    ''' </summary>
    Private Sub cbo_ColMedida_E_IndexChanged() Handles cbo_ColMedida.E_IndexChanged
        Dim cMedida As String
        Dim nOrder As Integer

        cMedida = Me.cbo_ColMedida.ComboBox.Text
        nOrder = 1
        If Me.rdo_Col2.Checked Then
            nOrder = 2
        ElseIf Me.rdo_Col3.Checked Then
            nOrder = 3
        End If
        If cMedida = " " Then 'No hay S41.
            nOrder = 1
        ElseIf nOrder = 1 Then
            nOrder = 2
        End If

        ' Checking the radio raises its CheckedChanged handler, which writes the style into the
        ' table through rdo_ColValid.
        Select Case nOrder
            Case 1
                rdo_Col1.Checked = True
            Case 2
                rdo_Col2.Checked = True
            Case 3
                rdo_Col3.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Column 4 holds the footer flag as 0 or 1, which the OK button turns into GroupFooterVisible.
    ''' </summary>
    Private Sub chk_ColFooter_E_ControlChange(nValue As Integer) Handles chk_ColFooter.E_ControlChange
        Dim oTable As DataTable
        Dim nRow As Integer

        oTable = P_Data.Tables("GRD_COLS")
        nRow = Me.grd_Cols.grd_Datos.RowSel
        oTable.Rows(nRow - 1).Item(4) = nValue 'Footer visible
    End Sub

    ''' <summary>
    ''' Row-field counterpart of the column radio handlers, with the same visible and checked guard.
    ''' </summary>
    Private Sub rdo_Fila1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Fila1.CheckedChanged
        If rdo_Fila1.Checked And Visible Then
            rdo_FilaValid()
        End If
    End Sub

    Private Sub rdo_Fila2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Fila2.CheckedChanged
        If rdo_Fila2.Checked And Visible Then
            rdo_FilaValid()
        End If
    End Sub

    Private Sub rdo_Fila3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Fila3.CheckedChanged
        If rdo_Fila3.Checked And Visible Then
            rdo_FilaValid()
        End If
    End Sub

    ''' <summary>
    ''' Like rdo_ColValid, but for GRD_FILAS. Style 1 also disables the measure combo, and any other
    ''' style enables it.
    ''' </summary>
    Private Sub rdo_FilaValid()
        Dim oTable As DataTable
        Dim nRow, nStyle As Integer

        oTable = P_Data.Tables("GRD_FILAS")
        nStyle = 1 'By default
        If Me.rdo_Fila2.Checked Then
            nStyle = 2
        ElseIf Me.rdo_Fila3.Checked Then
            nStyle = 3
        End If
        nRow = Me.grd_Filas.grd_Datos.RowSel
        oTable.Rows(nRow - 1).Item(1) = nStyle

        If nStyle = 1 Then
            Me.cbo_FilaMedida.M_SetValue(0, False)
            Me.cbo_FilaMedida.P_Enabled = False
        Else
            Me.cbo_FilaMedida.P_Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Row-field counterpart of grd_Cols_E_RowChange, reading the same five-column layout from
    ''' GRD_FILAS.
    ''' </summary>
    Private Sub grd_Filas_E_RowChange() Handles grd_Filas.E_RowChange
        Dim nRow As Integer = Me.grd_Filas.grd_Datos.RowSel
        Dim oTable As DataTable
        Dim oDR As DataRow
        Dim nMedida, nOrder, nFooter, nRankOn As Integer
        Dim cCampo As String

        oTable = P_Data.Tables("GRD_FILAS")

        If nRow < 1 Then Exit Sub

        oDR = oTable.Rows(nRow - 1)
        nMedida = oDR(0)
        nOrder = oDR(1)
        nRankOn = oDR(2)
        cCampo = oDR(3).ToString
        nFooter = oDR(4)
        oDR = Nothing

        ' Style 1 means no ranking, so the measure combo shows 0.
        If nOrder = 1 Then nMedida = 0

        Me.txt_FilaNombre.M_SetValue(cCampo, False)
        Me.chk_FilaFooter.M_SetValue(nFooter, False)
        Me.cbo_FilaMedida.M_SetValue(nMedida, False)
        Select Case nOrder
            Case 1
                rdo_Fila1.Checked = True
            Case 2
                rdo_Fila2.Checked = True
            Case 3
                rdo_Fila3.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Row-field counterpart of cbo_ColMedida_E_ControlValid: column 0 gets the measure, and column
    ''' 1 gets the style, forced to 1 when the measure is 0.
    ''' </summary>
    Private Sub cbo_FilasMedida_E_ControlValid(nValue As Integer) Handles cbo_FilaMedida.E_ControlValid
        Dim nMedida, nRow, nOrder As Integer
        Dim oTable As DataTable

        oTable = P_Data.Tables("GRD_FILAS")
        nRow = Me.grd_Filas.grd_Datos.RowSel
        nOrder = 1
        If Me.rdo_Fila2.Checked Then
            nOrder = 2
        ElseIf Me.rdo_Fila3.Checked Then
            nOrder = 3
        End If

        If nValue = 0 Then nOrder = 1 'Cualquier criterio de orden no vale si se visualiza la media.
        If nValue = 0 Then nOrder = 1 'Cualquier criterio de orden no vale si se visualiza la media.
        oTable.Rows(nRow - 1).Item(0) = nValue
        oTable.Rows(nRow - 1).Item(1) = nOrder

        Select Case nOrder
            Case 1
                rdo_Fila1.Checked = True
            Case 2
                rdo_Fila2.Checked = True
            Case 3
                rdo_Fila3.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Row-field counterpart of cbo_ColMedida_E_IndexChanged: a blank entry forces style 1, and a
    ''' real measure lifts style 1 to 2.
    ''' </summary>
    Private Sub cbo_FilaMedida_E_IndexChanged() Handles cbo_FilaMedida.E_IndexChanged
        Dim cMedida As String
        Dim nOrder As Integer

        cMedida = Me.cbo_FilaMedida.ComboBox.Text
        nOrder = 1
        If Me.rdo_Fila2.Checked Then
            nOrder = 2
        ElseIf Me.rdo_Fila3.Checked Then
            nOrder = 3
        End If
        If cMedida = " " Then 'No hay S41.
            nOrder = 1
        ElseIf nOrder = 1 Then
            nOrder = 2
        End If

        Select Case nOrder
            Case 1
                rdo_Fila1.Checked = True
            Case 2
                rdo_Fila2.Checked = True
            Case 3
                rdo_Fila3.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Stores the row-field footer flag, as 0 or 1, in column 4.
    ''' </summary>
    Private Sub chk_FilaFooter_E_ControlChange(nValue As Integer) Handles chk_FilaFooter.E_ControlChange
        Dim oTable As DataTable
        Dim nRow As Integer

        oTable = P_Data.Tables("GRD_FILAS")
        nRow = Me.grd_Filas.grd_Datos.RowSel
        oTable.Rows(nRow - 1).Item(4) = nValue 'Footer visible
    End Sub

#End Region


#Region "Inicializacion"
    ''' <summary>
    ''' Builds the three tables from the parent cube, then binds the combos and grids to them. The
    ''' cast to DW_Cube requires the parent form to be that type.
    ''' </summary>
    Private Sub DW_CubeSettings_E_SetUp() Handles Me.E_SetUp
        'Datos personalizados
        Dim nDataRowsCount, nDataRow, nDataRowVis, nDataRowAData, nDataRowAMedida As Integer 'Id de los campos de datos.
        Dim oDataRowMedida, oDataRowColFila As Field
        Dim oGrdMedidas, oGrdColsFilas As DataTable
        Dim cName As String
        Dim nRankFooter As Integer
        Dim nRankOn As Integer
        Dim oDCube As AxDataDynamics.DynamiCube.Interop.AxDCube
        Dim nForeColor As Color
        Dim nBackColor As Color

        'Color por defecto
        nForeColor = ET_C_Label4.ForeColor
        ' The tree and the radios take their colours from ET_C_Label4, so they match that label.
        nBackColor = ET_C_Label4.BackColor

        'Inicializamos los nodos del treeview
        With trv_Opciones
            .ForeColor = nForeColor
            .Nodes(0).ExpandAll()
            .SelectedNode = .Nodes(0)
        End With

        'Colores por defecto de los radiobuttons
        With rdo_Fila1
            .ForeColor = nForeColor
            .BackColor = nBackColor
        End With
        With rdo_Fila2
            .ForeColor = nForeColor
            .BackColor = nBackColor
        End With
        With rdo_Fila3
            .ForeColor = nForeColor
            .BackColor = nBackColor
        End With
        With rdo_Col1
            .ForeColor = nForeColor
            .BackColor = nBackColor
        End With
        With rdo_Col2
            .ForeColor = nForeColor
            .BackColor = nBackColor
        End With
        With rdo_Col3
            .ForeColor = nForeColor
            .BackColor = nBackColor
        End With
        With rdo_Style1
            .ForeColor = nForeColor
            .BackColor = nBackColor
        End With
        With rdo_Style2
            .ForeColor = nForeColor
            .BackColor = nBackColor
        End With
        With rdo_Style3
            .ForeColor = nForeColor
            .BackColor = nBackColor
        End With

        ' The cube read here is the same one that cmd_Ok_E_Click later writes back to.
        oDCube = CType(P_ParentForm, DW_Cube).AxDCube1 'Obtenemos la malla

        'Inicializamos los datatable
        oGrdMedidas = P_Data.Tables.Add("GRD_MEDIDAS")
        ' GRD_MEDIDAS has 0 = 1-based index into DataFields, 1 = caption, 2 = visible and 3 =
        ' DisplayAs plus one.
        With oGrdMedidas.Columns
            .Add("n_row", Type.GetType("System.Int32"))
            .Add("c_name", Type.GetType("System.String"))
            .Add("l_visible", Type.GetType("System.Boolean"))
            .Add("n_display", Type.GetType("System.Int32"))
        End With
        'Medidas
        nDataRowsCount = oDCube.DataFields.Count
        ' Table rows follow the measures' Position, not their index in DataFields. For each
        ' position, the inner loop finds the field holding it. For example, if field 0 has
        ' Position 1 and field 1 has Position 0, then table row 0 gets n_row 2 and row 1 gets
        ' n_row 1.
        For nDataRow = 0 To nDataRowsCount - 1
            For nDataRowVis = 0 To nDataRowsCount - 1
                If oDCube.DataFields.Item(nDataRowVis).Position = nDataRow Then 'Esto se hace ya que al eliminar un campo no siempre Position==Idx.
                    oGrdMedidas.Rows.Add()
                    oDataRowMedida = oDCube.DataFields.Item(nDataRowVis)
                    cName = oDataRowMedida.Caption.ToString
                    ' Adding one keeps 0 free, so the combos can use 0 to mean no measure.
                    oGrdMedidas.Rows(nDataRow).Item(0) = nDataRowVis + 1 'Row ordinal de la medida
                    oGrdMedidas.Rows(nDataRow).Item(1) = cName 'Nombre visualizado
                    oGrdMedidas.Rows(nDataRow).Item(2) = oDataRowMedida.Visible 'Visible
                    ' DisplayAs is stored plus one to match the style radio numbers 1 to 3, and
                    ' the OK button subtracts one again.
                    oGrdMedidas.Rows(nDataRow).Item(3) = CInt(oDataRowMedida.DisplayAs) + 1 'Estilo
                    oDataRowMedida = Nothing
                    Exit For
                End If
            Next
        Next

        ' GRD_FILAS holds one row per cube row field, in RowFields index order. The OK button
        ' relies on that order to write each row back to the same field.
        oGrdColsFilas = P_Data.Tables.Add("GRD_FILAS")
        With oGrdColsFilas.Columns
            .Add("n_rank", Type.GetType("System.Int32"))
            .Add("n_style", Type.GetType("System.Int32"))
            .Add("n_footer", Type.GetType("System.Int32"))
            .Add("c_name", Type.GetType("System.String"))
            .Add("l_footvisible", Type.GetType("System.Int32"))
        End With
        'Filas
        nDataRowsCount = oDCube.RowFields.Count
        ' With no row fields, the ranking controls for rows are hidden.
        If nDataRowsCount = 0 Then 'Si no hay filas no permitimos modificar las opciones de ordenación
            Me.cbo_FilaMedida.Visible = False
            rdo_Fila.Visible = False
            Me.chk_FilaFooter.Visible = False
        End If
        For nDataRow = 0 To nDataRowsCount - 1
            oGrdColsFilas.Rows.Add()
            oDataRowColFila = oDCube.RowFields.Item(nDataRow)
            nDataRowAData = 0
            If oDataRowColFila.GroupFooterVisible Then nDataRowAData = 1
            ' RankOn is a row position in GRD_MEDIDAS, and it is turned into that row's n_row
            ' ordinal, which the combo uses. For example, RankOn 0 with row 0 holding n_row 2
            ' stores 2.
            nDataRowAMedida = oDataRowColFila.RankOn 'Necesitamos el valor de Orden, que debe coincidir con el valor de Row
            ' If RankOn is not a valid row of GRD_MEDIDAS, the exception is swallowed and the raw
            ' RankOn value is kept.
            Try
                nDataRowAMedida = oGrdMedidas.Rows(nDataRowAMedida).Item(0)
            Catch ex As Exception
                'Nada
            End Try
            oGrdColsFilas.Rows(nDataRow).Item(0) = nDataRowAMedida 'Orden por fila/columna
            ' The ranking style is stored plus one, so that 1 means no ranking and matches the
            ' first radio.
            oGrdColsFilas.Rows(nDataRow).Item(1) = CInt(oDataRowColFila.RankStyle) + 1
            oGrdColsFilas.Rows(nDataRow).Item(2) = 0 'Fila con el codigo
            oGrdColsFilas.Rows(nDataRow).Item(3) = oDataRowColFila.Caption 'Necesitamos el Caption del campo sin el ...ShowAs..
            oGrdColsFilas.Rows(nDataRow).Item(4) = nDataRowAData
            oDataRowColFila = Nothing
        Next

        ' GRD_COLS has the same five-column layout as GRD_FILAS, with one row per cube column
        ' field in ColFields order.
        oGrdColsFilas = P_Data.Tables.Add("GRD_COLS")
        With oGrdColsFilas.Columns
            .Add("n_rank", Type.GetType("System.Int32"))
            .Add("n_style", Type.GetType("System.Int32"))
            .Add("n_footer", Type.GetType("System.Int32"))
            .Add("c_name", Type.GetType("System.String"))
            .Add("l_footvisible", Type.GetType("System.Int32"))
        End With
        'Columnas
        nDataRowsCount = oDCube.ColFields.Count
        ' With no column fields, the ranking controls for columns are hidden.
        If nDataRowsCount = 0 Then 'Si no hay columnas no permitimos modificar las opciones de ordenación
            Me.cbo_ColMedida.Visible = False
            rdo_Col.Visible = False
            Me.chk_ColFooter.Visible = False
        End If
        ' Same conversion as for row fields: RankOn becomes the measure ordinal, and the footer
        ' flag becomes 0 or 1.
        For nDataRow = 0 To nDataRowsCount - 1
            oGrdColsFilas.Rows.Add()
            oDataRowColFila = oDCube.ColFields.Item(nDataRow)
            nDataRowAData = 0
            If oDataRowColFila.GroupFooterVisible Then nDataRowAData = 1
            nDataRowAMedida = oDataRowColFila.RankOn 'Necesitamos el valor de Orden, que debe coincidir con el valor de Row
            Try
                nDataRowAMedida = oGrdMedidas.Rows(nDataRowAMedida).Item(0)
            Catch ex As Exception
                'Nada
            End Try
            oGrdColsFilas.Rows(nDataRow).Item(0) = nDataRowAMedida 'Orden por fila/columna
            oGrdColsFilas.Rows(nDataRow).Item(1) = CInt(oDataRowColFila.RankStyle) + 1
            oGrdColsFilas.Rows(nDataRow).Item(2) = 0 'Fila con el codigo
            oGrdColsFilas.Rows(nDataRow).Item(3) = oDataRowColFila.Caption 'Necesitamos el Caption del campo sin el ...ShowAs..
            oGrdColsFilas.Rows(nDataRow).Item(4) = nDataRowAData
            oDataRowColFila = Nothing
        Next

        ' Both measure combos and the measures grid are bound to GRD_MEDIDAS, and each other grid
        ' to its own table.
        cbo_FilaMedida.M_ResetCombo("GRD_MEDIDAS")
        cbo_ColMedida.M_ResetCombo("GRD_MEDIDAS")
        grd_Medidas.M_GrdReset("GRD_MEDIDAS")
        grd_Filas.M_GrdReset("GRD_FILAS")
        grd_Cols.M_GrdReset("GRD_COLS")

    End Sub
#End Region
    ''' <summary>
    ''' Closes the dialog. The cube has not been changed, because only the tables were edited.
    ''' </summary>
    Private Sub cmd_Cancel_E_Click() Handles cmd_Cancel.E_Click
        Dispose()
    End Sub

    ''' <summary>
    ''' Checks that at least one measure stays visible, then writes measures, row fields and column
    ''' fields back to the cube in table order, and closes.
    ''' </summary>
    Private Sub cmd_Ok_E_Click() Handles cmd_Ok.E_Click
        'Finalizamos reconfigurando el cubo segun los cambios introducidos en este formulario de propiedades
        Dim nRow, nMedida, nRank, nCols As Integer
        Dim oTable, oTableF As DataTable
        Dim lIsVis As Boolean
        Dim nGrdRank As Integer
        Dim nGrdStyle As DisplayTypes
        Dim nGrdIStyle As RankStyle
        Dim oDCube As AxDataDynamics.DynamiCube.Interop.AxDCube
        Dim nDataRow, nDataRowVis, nDataCols, nDataRows, nDataColsComp As Integer 'Id de los campos de datos
        Dim oDataRowMedida As Field

        ' Scans the visible flag in column 2 and stops at the first visible measure.
        oTable = P_Data.Tables("GRD_MEDIDAS")
        lIsVis = False
        For nRow = 0 To oTable.Rows.Count - 1
            If CBool(oTable.Rows(nRow).Item(2)) Then
                lIsVis = True
                Exit For
            End If
        Next

        ' With every measure hidden, message 108 is shown and the dialog stays open, with nothing
        ' applied.
        If Not lIsVis Then
            Pregunta(108, New String() {}, P_App.P_ETLanguage)
            Exit Sub
        End If

        'Guardamos los cambios
        oDCube = CType(P_ParentForm, DW_Cube).AxDCube1

        'Medidas
        nDataCols = oTable.Rows.Count - 1
        For nRow = 0 To nDataCols
            With oTable
                ' n_row was stored as the DataFields index plus one, so subtracting one gives back
                ' the field index.
                nDataRow = CInt(.Rows(nRow).Item(0)) - 1
                ' The style radios run 1 to 3, and DisplayAs takes one less.
                nGrdStyle = CInt(.Rows(nRow).Item(3)) - 1
                lIsVis = .Rows(nRow).Item(2)
            End With
            oDataRowMedida = oDCube.DataFields.Item(nDataRow)
            oDataRowMedida.Visible = lIsVis
            oDataRowMedida.DisplayAs = nGrdStyle
            oDataRowMedida = Nothing
        Next

        'Filas
        oTableF = P_Data.Tables("GRD_FILAS")
        ' Row i of GRD_FILAS is written to RowFields index i, matching the order it was read in.
        nDataRows = oTableF.Rows.Count - 1 'Las filas son las que hacen referencia al contorno de la rejilla.
        For nRow = 0 To nDataRows
            ' Column 0 holds a measure ordinal (n_row), but RankOn needs a position in
            ' GRD_MEDIDAS. When ranking is on, the loop finds the row with that ordinal and uses
            ' its index. For example, ordinal 2 at table row 0 gives RankOn 0. If no row matches,
            ' the ordinal is kept as it is.
            nRank = oTableF.Rows(nRow).Item(0)
            nGrdIStyle = CInt(oTableF.Rows(nRow).Item(1)) - 1
            If nGrdIStyle <> 0 Then
                For nDataRowVis = 0 To oTable.Rows.Count - 1
                    If CInt(oTable.Rows(nDataRowVis).Item(0)) = nRank Then
                        nRank = nDataRowVis
                        Exit For
                    End If
                Next
            End If
            ' A negative rank falls back to position 0 with no ranking.
            If nRank < 0 Then
                nRank = 0
                nGrdIStyle = 0
            End If
            lIsVis = True
            ' Column 4 is 0 or 1, and 0 hides the group footer.
            If CInt(oTableF.Rows(nRow).Item(4)) = 0 Then lIsVis = False
            oDataRowMedida = oDCube.RowFields.Item(nRow)
            oDataRowMedida.RankOn = nRank
            oDataRowMedida.RankStyle = nGrdIStyle
            oDataRowMedida.GroupFooterVisible = lIsVis
            oDataRowMedida = Nothing
        Next

        'Columnas
        oTableF = P_Data.Tables("GRD_COLS")
        ' Same write-back as for row fields, applied to ColFields using GRD_COLS.
        nDataCols = oTableF.Rows.Count - 1 'Las columnas son las que hacen referencia a las divisiones de la rejilla.
        For nRow = 0 To nDataCols
            nRank = oTableF.Rows(nRow).Item(0)
            nGrdIStyle = CInt(oTableF.Rows(nRow).Item(1)) - 1
            ' Translates the measure ordinal back to its GRD_MEDIDAS position only when a ranking
            ' style is set.
            If nGrdIStyle <> 0 Then
                For nDataRowVis = 0 To oTable.Rows.Count - 1
                    If CInt(oTable.Rows(nDataRowVis).Item(0)) = nRank Then
                        nRank = nDataRowVis
                        Exit For
                    End If
                Next
            End If
            If nRank < 0 Then
                nRank = 0
                nGrdIStyle = 0
            End If
            lIsVis = True
            If CInt(oTableF.Rows(nRow).Item(4)) = 0 Then lIsVis = False
            oDataRowMedida = oDCube.ColFields.Item(nRow)
            oDataRowMedida.RankOn = nRank
            oDataRowMedida.RankStyle = nGrdIStyle
            oDataRowMedida.GroupFooterVisible = lIsVis
            oDataRowMedida = Nothing
        Next

        ' Closes the dialog once all three groups have been applied to the cube.
        Dispose()
    End Sub

    ''' <summary>
    ''' The tree has three nodes for measures, rows and columns, and selecting one shows only its
    ''' panel. Any other node leaves the panels unchanged.
    ''' </summary>
    Private Sub trv_Opciones_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles trv_Opciones.AfterSelect
        Dim oTreeNode As TreeNode

        oTreeNode = trv_Opciones.SelectedNode
        If oTreeNode Is trv_Opciones.Nodes(0) Then
            Me.Panel_Medidas.Visible = True
            Me.Panel_Filas.Visible = False
            Me.Panel_Cols.Visible = False
        ElseIf oTreeNode Is trv_Opciones.Nodes(1) Then
            Me.Panel_Medidas.Visible = False
            Me.Panel_Filas.Visible = True
            Me.Panel_Cols.Visible = False
        ElseIf oTreeNode Is trv_Opciones.Nodes(2) Then
            Me.Panel_Medidas.Visible = False
            Me.Panel_Filas.Visible = False
            Me.Panel_Cols.Visible = True
        End If
    End Sub
End Class
