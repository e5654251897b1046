''' <summary>
''' Plots the current selection of the parent DW_Cube's pivot grid as a single bar series when the
''' E_SetUp event is raised. A one-row selection charts that row's cells, labelled by their column
''' headings. Otherwise a one-column selection charts that column's cells, labelled by their row
''' headings. Any other selection leaves the chart empty.
''' </summary>
Class DW_Chart
    Inherits QuaneDex.ET_F_Chart

    Private ProductNames As String() = {"Hand Mixer", "Stand Mixer",
                                        "Can Opener", "Toaster",
                                        "Blender", "Food Processor",
                                        "Slow Cooker", "Microwave"}

    ''' <summary>
    ''' Both branches ReDim this array and ProductNames, so these starting values are never plotted.
    ''' </summary>
    Private PriceX As Double() = {80, 400, 20, 60, 150, 300, 130, 500}

    Private Sub DW_Chart_E_SetUp() Handles Me.E_SetUp
        ' Clearing first stops repeated setups from stacking series.
        C1Chart1.ChartGroups(0).ChartData.SeriesList.Clear()
        ' Throws InvalidCastException if the parent form is not a DW_Cube.
        Dim Dw_Cube_ = DirectCast(Me.P_ParentForm, DW_Cube)
        Me.Text = Dw_Cube_.txt_Title.Text

        'Seleccion de fila
        If Dw_Cube_.AxDCube1.SelStartRow = Dw_Cube_.AxDCube1.SelEndRow Then
            ' ReDim takes an upper bound, so selecting columns 3 to 5 gives ReDim(2), which holds
            ' three values.
            ReDim PriceX(Dw_Cube_.AxDCube1.SelEndCol - Dw_Cube_.AxDCube1.SelStartCol)
            ReDim ProductNames(PriceX.Length - 1)
            C1Chart1.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Bar
            Dim val_ = 0
            For r = Dw_Cube_.AxDCube1.SelStartCol To Dw_Cube_.AxDCube1.SelEndCol
                PriceX(val_) = Dw_Cube_.AxDCube1.DataValue(Dw_Cube_.AxDCube1.SelStartRow, r)
                ProductNames(val_) = String.Empty

                'Nombre 
                If Dw_Cube_.AxDCube1.ColFields.Count > 0 Then
                    Dim tot = Dw_Cube_.AxDCube1.ColFields.Count
                    For t = 1 To tot
                        ' Every heading level is prefixed with "-", so "East" and "Q1" build
                        ' "-East-Q1".
                        ProductNames(val_) &= "-" & DirectCast(Dw_Cube_.AxDCube1.ColHeading(r, t), DataDynamics.DynamiCube.Interop.DataItem).Name
                    Next
                    ' Dropping the first character turns "-East-Q1" into "East-Q1".
                    ProductNames(val_) = ProductNames(val_).Substring(1)
                End If
                val_ += 1
            Next
            ' One series holds the labels as X and the cell values as Y.
            Dim nserie = C1Chart1.ChartGroups(0).ChartData.SeriesList.AddNewSeries
            nserie.X.CopyDataIn(ProductNames)
            nserie.Y.CopyDataIn(PriceX)
            ' Returning here keeps the column branch from adding a second series.
            Exit Sub
        End If


        'Seleccion de Columna 
        If Dw_Cube_.AxDCube1.SelStartCol = Dw_Cube_.AxDCube1.SelEndCol Then
            ReDim PriceX(Dw_Cube_.AxDCube1.SelEndRow - Dw_Cube_.AxDCube1.SelStartRow)
            ReDim ProductNames(PriceX.Length - 1)
            C1Chart1.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Bar
            Dim val_ = 0
            For r = Dw_Cube_.AxDCube1.SelStartRow To Dw_Cube_.AxDCube1.SelEndRow
                PriceX(val_) = Dw_Cube_.AxDCube1.DataValue(r, Dw_Cube_.AxDCube1.SelStartCol)
                ProductNames(val_) = String.Empty

                'Nombre 
                If Dw_Cube_.AxDCube1.RowFields.Count > 0 Then
                    Dim tot = Dw_Cube_.AxDCube1.RowFields.Count
                    For t = 1 To tot
                        ProductNames(val_) &= "-" & DirectCast(Dw_Cube_.AxDCube1.RowHeading(r, t), DataDynamics.DynamiCube.Interop.DataItem).Name
                    Next
                    ProductNames(val_) = ProductNames(val_).Substring(1)
                End If
                val_ += 1
            Next
            Dim nserie = C1Chart1.ChartGroups(0).ChartData.SeriesList.AddNewSeries
            nserie.X.CopyDataIn(ProductNames)
            nserie.Y.CopyDataIn(PriceX)

            Exit Sub
        End If

    End Sub

End Class
