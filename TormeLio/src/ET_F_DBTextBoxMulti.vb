' A modal picker dialog that shows the rows of P_Table in a C1FlexGrid, with a checkbox on each
' row, and reports which row the user chose. The caller must set P_Table and P_Parentform before
' the form loads, and may also set P_SourceFieldHeaders and P_GrdColumnWidths. Load copies the
' table into the grid and applies the parent's colors. Each checkbox edit runs AfterEdit, which
' writes every checkbox back into table column 1 and enables the select button while any box is
' ticked. Selecting stores the table index of the highlighted row in P_DialogResult and closes
' with DialogResult.Yes.
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports QuaneDex

Public Class ET_F_DBTextBoxMulti

#Region " Propiedades "
    ''' <summary>
    ''' Source rows. Column 0 must hold the Id and column 1 the selection flag, because Load,
    ''' AfterEdit and bt_Select index these columns by position.
    ''' </summary>
    Private _Table As DataTable
    Private _ET_TxtDB As Object
    ''' <summary>
    ''' Index into P_Table of the chosen row. It stays -1 until bt_Select finds a matching Id, so a
    ''' caller can tell that no row was picked.
    ''' </summary>
    Private _DialogResult As Integer = -1

    ''' <summary>
    ''' Captions for the display columns, which start at table column 2: element 0 captions grid
    ''' column 3. Columns past the end of a shorter array keep their default caption.
    ''' </summary>
    Private _SourceFieldHeaders(5) As String
    <System.ComponentModel.Description("Array con las cabeceras a usar en la lista de campos a presentar (P_SourceFields) de los registros que cumplen con el valor introducido en el control."), System.ComponentModel.Category("ET")> Public Property P_SourceFieldHeaders() As String()
        Get
            Return _SourceFieldHeaders
        End Get
        Set(value As String())
            _SourceFieldHeaders = value
        End Set
    End Property

    ''' <summary>
    ''' Read at grid column minus 2, so element 0 is never used and element 1 sizes grid column 3.
    ''' Entries of zero or less keep the auto-sized width.
    ''' </summary>
    Private _GrdColumnWidths(5) As Integer
    <System.ComponentModel.Description("Array con las anchuras de los campos a presentar."), System.ComponentModel.Category("ET")> Public Property P_GrdColumnWidths() As Integer()
        Get
            Return _GrdColumnWidths
        End Get
        Set(value As Integer())
            _GrdColumnWidths = value
        End Set
    End Property

    Public Property P_DialogResult() As Integer
        Get
            Return _DialogResult
        End Get
        Set(ByVal Value As Integer)
            _DialogResult = Value
        End Set
    End Property


    Public Property P_Table() As DataTable
        Get
            Return _Table
        End Get
        Set(ByVal Value As DataTable)
            _Table = Value
        End Set
    End Property

    ''' <summary>
    ''' Its P_UsrCgf supplies every color applied in Load, so it must be set before the form is
    ''' shown.
    ''' </summary>
    Private _Parentform As ET_F_BaseClass
    Public Property P_Parentform() As ET_F_BaseClass
        Get
            Return _Parentform
        End Get
        Set(ByVal Value As ET_F_BaseClass)
            _Parentform = Value
        End Set
    End Property
#End Region

#Region " Métodos "
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.None
        Me.Close()
    End Sub
#End Region

#Region " Eventos "
    Private Sub ET_TxtDB_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iRows, iCols As Integer
        Dim iRow, iCol As Integer

        iRows = P_Table.Rows.Count    'añado uno por la cabecera
        iCols = P_Table.Columns.Count

        With _Parentform.P_UsrCgf
            Me.BackColor = .P_ColorBCFrm
            Me.Label1.BackColor = .P_ColorBCLbl
            Me.Label1.ForeColor = .P_ColorFCLbl
            Me.bt_Select.BackColor = .P_ColorBCBut
            Me.bt_Select.ForeColor = .P_ColorFCBut
            Me.bt_Cancel.BackColor = .P_ColorBCBut
            Me.bt_Cancel.ForeColor = .P_ColorFCBut
        End With

        With Me.grd_Datos2
            .BeginInit()
            .AllowEditing = True
            ' Painting is suspended while the cells are filled cell by cell, and restored after
            ' EndInit.
            .Redraw = False

            ' Grid row 0 and column 0 are fixed header cells, so table cell (r, c) lands at grid
            ' (r+1, c+1). For example, a 4-row, 5-column table gives a 5 x 6 grid.
            .Cols.Count = iCols + 1
            .Rows.Count = iRows + 1

            For iRow = 1 To iRows
                For iCol = 1 To iCols
                    Me.grd_Datos2(iRow, iCol) = P_Table.Rows(iRow - 1)(iCol - 1)
                Next
            Next
            .Cols(0).Width = 20 'cabecera

            ' Grid column 1 holds table column 0, the Id. It is hidden, but AfterEdit and
            ' bt_Select read it to map grid rows back to table rows.
            .Cols(1).Visible = False 'P_DBId

            'Ckeckbox, para ver si ha sido elegido
            .Cols(2).DataType = GetType(Boolean)
            ' Grid column 2 holds table column 1. Typed as Boolean, it renders as a checkbox, and
            ' it is the column left editable; the display columns below are locked.
            .Cols(2).Caption = "..."
            .Cols(2).Width = 30
            .Cols(2).AllowEditing = True


            For iCol = 3 To .Cols.Count - 1
                .AutoSizeCol(iCol, 20)
                .Cols(iCol).AllowEditing = False
                If Not P_SourceFieldHeaders Is Nothing AndAlso P_SourceFieldHeaders.Length > iCol - 3 Then
                    .Cols(iCol).Caption = P_SourceFieldHeaders(iCol - 3)
                End If
                ' For grid column 3 this reads width element 1, while the caption above reads
                ' header element 0.
                If Not P_GrdColumnWidths Is Nothing AndAlso P_GrdColumnWidths.Length > iCol - 2 _
                    AndAlso P_GrdColumnWidths(iCol - 2) > 0 Then
                    .Cols(iCol).Width = P_GrdColumnWidths(iCol - 2)
                End If
            Next

            .ExtendLastCol = True
            .DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
            .Rows(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            .EndInit()
            .Redraw = True
            .Focus()
        End With
    End Sub

    ''' <summary>
    ''' Closes with Cancel and leaves P_DialogResult at its previous value.
    ''' </summary>
    Private Sub bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub

    Private Sub bt_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Select.Click
        ' Row 0 is the header, so only values from 1 to Rows.Count - 1 count as a real selection.
        Dim nRow As Integer = Me.grd_Datos2.RowSel
        'comprobamos que hay una fila seleccionada
        If nRow <= 0 OrElse nRow >= Me.grd_Datos2.Rows.Count Then Exit Sub

        'guardo la posición del registro: la fila de P_Table con el Id de la columna 1, pues una
        'ordenación por cabecera cambia el orden de las filas del grid
        For iRow As Integer = 0 To P_Table.Rows.Count - 1
            ' Object.Equals compares boxed values, so the Id in the grid must have the same type
            ' as the Id in the table. A boxed Integer 7 does not equal a Long 7.
            If Object.Equals(P_Table.Rows(iRow)(0), Me.grd_Datos2(nRow, 1)) Then
                ' If no Id matches, P_DialogResult keeps its earlier value, which starts at -1,
                ' and the dialog still returns Yes.
                P_DialogResult = iRow
                Exit For
            End If
        Next

        'al estar elegido un nuevo elemento actualizamos DialogResult
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Fires after any cell edit, which in practice means the checkbox column. It syncs the flags
    ''' into P_Table and decides whether Select can be pressed.
    ''' </summary>
    Private Sub grd_Datos_AfterEdit(sender As Object, e As RowColEventArgs) Handles grd_Datos2.AfterEdit
        Dim bSelValue As Boolean
        Dim bSelAlready As Boolean
        Dim nRow As Integer
        Dim cIdColumnName As String
        Dim oDS As DataRow()

        'obtengo el nombre de la columna IdColumn
        cIdColumnName = P_Table.Columns(0).ColumnName

        ' Every row is rescanned, not just e.Row, so bSelAlready reflects the whole grid after
        ' each edit.
        For nRow = 1 To Me.grd_Datos2.Rows.Count - 1 'recorro todos los registros
            'obtengo el valor seleccionado
            bSelValue = CBool(Me.grd_Datos2.GetData(nRow, 2))
            'busco y modifico las filas que cumplan la condición de ser el Id de la fila'
            'tambien establezco si ha sido seleccionado alguno
            oDS = P_Table.Select(cIdColumnName & " = " & RTrim(CStr(Me.grd_Datos2.GetData(nRow, 1))))
            ' Writes the flag into table column 1 of the first row whose Id matches. Index 0 is
            ' used without a count check, so every grid Id must exist in P_Table.
            oDS(0)(1) = bSelValue
            ' Once a ticked row is seen, the value stays True. For example, rows False, True,
            ' False leave it True.
            If Not bSelAlready Then
                bSelAlready = bSelValue
            End If
        Next
        bt_Select.Enabled = bSelAlready
    End Sub
#End Region

End Class
