' Shows the parent import form's auto-document data in six grids and exports the selected grid to
' Excel. The load handler fills P_Data through the parent's oCsv object. The set-up handler binds
' one TMP_AUTODOC table to each grid. The Excel button chooses a grid by the selected tab.
Imports QuaneDex
Imports TormeLio
Imports C1.Win.C1Command
Imports CyriNexClass


Public Class Inx_ImportaHelp

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#Region "Eventos Formulario"
    Private Sub Inx_ImportaHelp_E_Load() Handles Me.E_Load
        ' The parent form must be an Inx_Importa0, or CType throws an InvalidCastException.
        CType(Me.P_ParentForm, Inx_Importa0).oCsv.M_GetAutoDocum(Me.P_Data)   'Obtenemos los datos de los grids
    End Sub

    Private Sub Inx_ImportaHelp_E_SetUp() Handles Me.E_SetUp
        Me.GrdEmitidas.M_GrdReset2(Me.P_Data.Tables!TMP_AUTODOC_EMITIDAS)
        Me.GrdRecibidas.M_GrdReset2(Me.P_Data.Tables!TMP_AUTODOC_RECIBIDAS)
        Me.GrdCobros.M_GrdReset2(Me.P_Data.Tables!TMP_AUTODOC_COBROS)
        Me.GrdPagos.M_GrdReset2(Me.P_Data.Tables!TMP_AUTODOC_PAGOS)
        Me.GrdMetalico.M_GrdReset2(Me.P_Data.Tables!TMP_AUTODOC_METALICO)
        Me.GrdOpSeguro.M_GrdReset2(Me.P_Data.Tables!TMP_AUTODOC_OPSEGURO)

        ' The first parameter is added to the caption after one space.
        Me.Text = Me.Text & Space(1) & Me.P_Parameters(0)

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable   'permitimos modificar el tamaño
        Me.M_Maximize()     'Se maximiza
    End Sub
#End Region

#Region "Funciones de Mantenimiento"
    Private Sub CmdExcel_E_Click() Handles CmdExcel.E_Click
        Dim o As C1.Win.C1FlexGrid.C1FlexGrid

        ' Tab index 0 and any index above 6 map to no grid, so the click exports nothing.
        Select Case Me.ET_C_PageFrame1.SelectedIndex
            Case 1 : o = Me.GrdEmitidas.grd_Datos
            Case 2 : o = Me.GrdRecibidas.grd_Datos
            Case 3 : o = Me.GrdCobros.grd_Datos
            Case 4 : o = Me.GrdPagos.grd_Datos
            Case 5 : o = Me.GrdMetalico.grd_Datos
            Case 6 : o = Me.GrdOpSeguro.grd_Datos
            Case Else : o = Nothing
        End Select

        If Not o Is Nothing Then
            Dim f As New TormeLio.ET_ControlsFunctions
            f.M_ExportGrdToExcel(o, Me.P_App.P_ExcelSaveMode, "")
            f = Nothing
        End If

    End Sub
#End Region

End Class
