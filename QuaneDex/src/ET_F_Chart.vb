Option Explicit On
Option Strict On

Imports C1.Win.C1Chart
Public Class ET_F_Chart
    Public Event E_SetUp()
    Private Sub ET_F_Chart_E_Print() Handles Me.E_Print
        ' imprimir 
        C1Chart1.PrintChart()
    End Sub

    Private Sub ET_F_Chart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' por defecto formularios incluidos en control docking
        P_DBId = 0
        ' P_DBId is always 0 here, so the name gets a fixed suffix, for example ET_F_Chart0.
        Me.Name = Me.Name & Trim(P_DBId.ToString)

        ' despues de cargar todos los controles
        ' desplazamiento y ancho y alto del formulario            
        Me.Left = 15
        Me.Top = 10
        ' If P_App cannot give a size, the error is ignored and the designer size is kept. For
        ' example, an app 800 high gives a form 700 high.
        Try
            Me.Height = P_App.Height - 100
            Me.Width = P_App.Width - 40
        Catch ex As Exception
        End Try

        ' This runs before the caption is stored, so any title it sets becomes the initial
        ' caption.
        M_StartForm()
        ' carga controles
        ' actualiza caption de formulario
        _InitialCaption = Me.Text

        If MyBase.DesignMode = True Then
            ' llena datos del chart
            ' borra los datos cargados en tiempo de diseño
            C1Chart1.ChartGroups(0).ChartData.SeriesList.Clear()

            Dim X() As String = { _
                 "Hand Mixer", "Stand Mixer", "Can Opener", _
                 "Toaster", "Blender", "Food Processor", _
                 "Slow Cooker", "Microwave" _
              }
            ' Y must match X in length and order; each label pairs with the price at the same
            ' index.
            Dim Y() As Integer = { _
                 80, 400, 20, 60, 150, 300, 130, 500 _
              }
            Dim data As C1.Win.C1Chart.ChartDataSeries = _
                 C1Chart1.ChartGroups(0).ChartData.SeriesList.AddNewSeries()
            data.Label = "PriceX"
            data.X.CopyDataIn(X)
            data.Y.CopyDataIn(Y)

            ' invierte el chart si necesario
            C1Chart1.ChartArea.Inverted = True

            C1Chart1.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Bar

            ' pone textos segun los ejes
            C1Chart1.ChartArea.AxisX.Text = "Kitchen Electronics"

            C1Chart1.ChartArea.AxisY.Text = "Price"

        End If

        ' Raised last, so handlers fill the chart after the form is sized and started.
        RaiseEvent E_SetUp()
    End Sub

    Private Sub BtChartProps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtChartProps.Click
        ' dialogo de propiedades del control grafico
        C1Chart1.ShowProperties()
    End Sub

    Private Sub BtSaveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSaveImage.Click
        ' guarda el gráfico como un fichero de imagen
        Dim _FileName As String = String.Empty
        Dim SaveToDialog As New System.Windows.Forms.SaveFileDialog
        With SaveToDialog
            .DefaultExt = "jpg"
            .Filter = "JPG (*.jpg)|*.jpg"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                _FileName = .FileName
            End If
        End With

        ' A cancelled dialog leaves the name empty, so nothing is saved.
        If String.IsNullOrEmpty(_FileName) = False Then
            C1Chart1.SaveImage(_FileName, Drawing.Imaging.ImageFormat.Jpeg)
        End If

        
    End Sub
End Class
