' Loads a DataTable into the grd_Datos grid when the form opens and lets the user print it or save
' it as an Excel or text file. The table comes from P_DataTable when it is set, otherwise from the
' P_TmpTable of P_Owner, so one of these must be assigned before the form loads. The grid keeps
' row 0 and column 0 as headers, so every table cell lands one row and one column further on.
Option Explicit On
Option Strict On

Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms
Imports system
Imports TormeLio

Public Class ET_F_Browse
    Private _Owner As Object
    Private _P_DataTable As DataTable
    Public Property P_Owner() As Object
        Get
            Return _Owner
        End Get
        Set(ByVal value As Object)
            _Owner = value
        End Set
    End Property
    Public Property P_DataTable() As DataTable
        Get
            Return _P_DataTable
        End Get
        Set(ByVal value As DataTable)
            _P_DataTable = value
        End Set
    End Property

    Private Sub ET_F_Browse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' obtiene el número de filas
        Dim _NRows As Integer
        ' obtiene el número de columnas
        Dim _NCols As Integer
        ' identificadores
        Dim _IRow As Integer
        Dim _ICol As Integer
        'tablas
        Dim _Tabla As DataTable = Nothing
        
        ' se identifica el tipo de origen del browse para obtener datos
        ' primero se comprueba si existe datatable para obtener los datos
        ' en caso de existir, éstos tienen prioridad
        If P_DataTable IsNot Nothing Then
            _Tabla = P_DataTable
        Else
            ' TextBoxExtended
            If P_Owner.GetType Is GetType(TormeLio.ET_C_DBTextBoxExtended) Then
                _Tabla = CType(P_Owner, TormeLio.ET_C_DBTextBoxExtended).P_TmpTable
                ' TextBox
            ElseIf P_Owner.GetType Is GetType(ET_C_DBTextBox) Then
                _Tabla = CType(P_Owner, ET_C_DBTextBox).P_TmpTable
            Else
                _Tabla = CType(P_Owner, ET_F_BaseClass).P_TmpTable
            End If
        End If
        ' With no table the user is told and the grid is left unfilled.
        If _Tabla Is Nothing Then
            MsgBox("Tabla no encontrada")
            Exit Sub
        End If
        _NRows = _Tabla.Rows.Count
        _NCols = _Tabla.Columns.Count
        ' con esto, va el méttodo llenar mas rapido
        grd_Datos.Redraw = False
        ' One extra column and row hold the headers: a table of 3 rows and 2 columns gives a 4 by
        ' 3 grid.
        grd_Datos.Cols.Count = _NCols + 1
        grd_Datos.Rows.Count = _NRows + 1

        MsgBox(_Tabla.TableName)
        For _IRow = 1 To _NRows
            For _ICol = 1 To _NCols
                ' Grid cell (1,1) takes table row 0, column 0, and so on with the one-step offset.
                grd_Datos(_IRow, _ICol) = _Tabla.Rows(_IRow - 1)(_ICol - 1)
            Next
        Next

        For _ICol = 1 To _NCols
            ' Column names become the captions shown in the fixed header row.
            grd_Datos.Cols(_ICol).Caption = _Tabla.Columns(_ICol - 1).ColumnName
        Next

            

        ' configurar Grid
        With grd_Datos
            .AutoResize = True
            .ExtendLastCol = True
            .DrawMode = DrawModeEnum.OwnerDraw
            .Rows(0).TextAlign = TextAlignEnum.CenterCenter
            .Redraw = True
        End With

        ' The label's Tag holds the prefix text, and it must not be Nothing; the row count is
        ' appended to it.
        lbl_Elementos.Text = lbl_Elementos.Tag.ToString & _NRows.ToString & "  "
    End Sub

    Private Sub bt_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_Print.Click
        ' vamos a imprimir
        grd_Datos.PrintGrid(Me.Text, C1.Win.C1FlexGrid.PrintGridFlags.ShowPageSetupDialog Or PrintGridFlags.ShowPrintDialog, Me.Text, "")
    End Sub

    Private Sub bt_Excel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_Excel.Click
        ' Salvamos a libro Excel
        Dim _SaveToDialog As New System.Windows.Forms.SaveFileDialog
        With _SaveToDialog
            .DefaultExt = "xls"
            .Filter = "Excel (*.xls)|*.xls"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' AsDisplayed writes cells as shown on screen, using the column captions set at
                ' load.
                grd_Datos.SaveGrid(.FileName, FileFormatEnum.Excel, FileFlags.AsDisplayed)
            End If
        End With
    End Sub

    Private Sub bt_Txt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_Txt.Click
        ' Salvamos a texto
        Dim _SaveToDialog As New System.Windows.Forms.SaveFileDialog
        With _SaveToDialog
            .DefaultExt = "txt"
            .Filter = "TXT (*.txt)|*.txt"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Columns are separated by semicolons and rows by carriage returns in the custom
                ' text format.
                grd_Datos.ClipSeparators = ";" & vbCr
                grd_Datos.SaveGrid(.FileName, FileFormatEnum.TextCustom, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
            End If
        End With
    End Sub
End Class
