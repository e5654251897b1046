' Shows the rows of a DataTable in a grid so the user can pick one, and reports the pick as that
' row's zero-based index in the table. The caller must set P_Table before the form loads, and may
' also set captions, widths and a parent form. Load colours the form from the parent's user
' config, or from a new ET_UsrCfg, and fills the grid. Select, double-click and the menu all run
' bt_Select_Click, which maps the chosen grid row back to a table row through the hidden id
' column. Cancel and Select both dispose the form, so the caller reads P_DialogResult once the
' dialog returns.
Imports System.ComponentModel
Imports ET_SysCfg
Imports QuaneDex

Public Class ET_F_DBTextBox

    Private _Table As DataTable
    Private _ET_TxtDB As Object
    ''' <summary>
    ''' A value of -1 means no row was chosen. It stays -1 on Cancel, and also on Select when no
    ''' table row's id matches the grid row.
    ''' </summary>
    Private _DialogResult As Integer = -1
    ''' <summary>
    ''' Index 0 of these arrays applies to grid column 2, which shows table column 1, not to the
    ''' hidden id column. The default six elements cover six visible columns.
    ''' </summary>
    Private _SourceFieldHeaders As String() = New String(5) {}
    ''' <summary>
    ''' A width of 0, the default, keeps the width that AutoSizeCol gives.
    ''' </summary>
    Private _GrdColumnWidths As Integer() = New Integer(5) {}
    Public Sub New()
        InitializeComponent()
    End Sub

    <Category("ET"), Description("Array con las cabeceras a usar en la lista de campos a presentar (P_SourceFields) de los registros que cumplen con el valor introducido en el control.")> _
    Public Property P_SourceFieldHeaders() As String()
        Get
            Return _SourceFieldHeaders
        End Get
        Set(ByVal value As String())
            _SourceFieldHeaders = value
        End Set
    End Property
    <Category("ET"), Description("Array con las anchuras de los campos a presentar.")> _
    Public Property P_GrdColumnWidths() As Integer()
        Get
            Return _GrdColumnWidths
        End Get
        Set(ByVal value As Integer())
            _GrdColumnWidths = value
        End Set
    End Property
    Public Property [P_Table]() As DataTable
        Get
            Return _Table
        End Get
        Set(ByVal value As DataTable)
            _Table = value
        End Set
    End Property
    Public Property P_DialogResult() As Integer
        Get
            Return Me._DialogResult
        End Get
        Set(ByVal value As Integer)
            Me._DialogResult = value
        End Set
    End Property
    Private _Parentform As ET_F_BaseClass
    Public Property P_Parentform() As ET_F_BaseClass
        Get
            Return _Parentform
        End Get
        Set(ByVal value As ET_F_BaseClass)
            _Parentform = value
        End Set
    End Property
    ''' <summary>
    ''' Refocusing the grid on each activation lets arrow keys and Enter act on the rows at once.
    ''' </summary>
    Private Sub ET_F_DBTextBox_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        grd_Datos.Focus()
    End Sub
    Private Sub ET_TxtDB_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Usr_Cfg As ET_UsrCfg
        If _Parentform IsNot Nothing Then
            Usr_Cfg = _Parentform.P_UsrCgf
        Else
            Usr_Cfg = New ET_UsrCfg
        End If
        Dim Row, Col, I, J As Integer
        Row = P_Table.Rows.Count
        Col = P_Table.Columns.Count
        Me.BackColor = Usr_Cfg.P_ColorBCFrm
        Me.Label1.BackColor = Usr_Cfg.P_ColorBCLbl
        Me.Label1.ForeColor = Usr_Cfg.P_ColorFCLbl
        Me.bt_Select.BackColor = Usr_Cfg.P_ColorBCBut
        Me.bt_Select.ForeColor = Usr_Cfg.P_ColorFCBut
        Me.bt_Cancel.BackColor = Usr_Cfg.P_ColorBCBut
        Me.bt_Cancel.ForeColor = Usr_Cfg.P_ColorFCBut
        With Me.grd_Datos
            .Redraw = False
            ' Grid row 0 and column 0 are the fixed header row and column, so table cell (r, c)
            ' goes to grid cell (r+1, c+1). For example, 3 rows by 4 columns give a 4 by 5 grid.
            .Cols.Count = Col + 1
            .Rows.Count = Row + 1
            'Rellena el flex con ls datos
            For I = 1 To Row
                For J = 1 To Col
                    Me.grd_Datos(I, J) = P_Table.Rows(I - 1)(J - 1)
                Next
            Next
            .Cols(0).Width = 20
            ' Grid column 1 holds table column 0, the id that bt_Select_Click matches on, so it is
            ' hidden but must still be filled.
            CType(.Cols(1), C1.Win.C1FlexGrid.RowCol).Visible = False
            For J = 2 To .Cols.Count - 1
                .AutoSizeCol(J, 20)
                CType(.Cols(J), C1.Win.C1FlexGrid.RowCol).DataType = GetType(String)
                If P_SourceFieldHeaders IsNot Nothing Then
                    ' The length check lets a short array leave the later columns with their
                    ' default captions.
                    If P_SourceFieldHeaders.Length > J - 2 Then .Cols(J).Caption = P_SourceFieldHeaders(J - 2)
                End If
                If P_GrdColumnWidths IsNot Nothing Then
                    If P_GrdColumnWidths.Length > J - 2 AndAlso P_GrdColumnWidths(J - 2) > 0 Then .Cols(J).Width = P_GrdColumnWidths(J - 2)
                End If
            Next
            .ExtendLastCol = True
            .DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
            CType(.Rows(0), C1.Win.C1FlexGrid.RowCol).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            .Redraw = True
            .Focus()
        End With
    End Sub
    Private Sub bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Cancel.Click
        ' P_DialogResult is not touched here, so it keeps its earlier value, which is -1 at first.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
    Private Sub bt_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Select.Click
        Dim Row As Integer = Me.grd_Datos.RowSel
        ' Row 0 is the header row, so selecting it does nothing and the form stays open.
        If Row > 0 AndAlso Row < Me.grd_Datos.Rows.Count Then
            ' Hands back the zero-based index of the P_Table row whose id (table column 0) the
            ' grid row holds in hidden column 1, as a header sort reorders the grid rows.
            For I As Integer = 0 To P_Table.Rows.Count - 1
                ' Object.Equals compares boxed values by value, so equal ids stored as separate
                ' objects still match.
                If Object.Equals(P_Table.Rows(I)(0), Me.grd_Datos(Row, 1)) Then
                    Me.P_DialogResult = I
                    Exit For
                End If
            Next
            Me.DialogResult = Windows.Forms.DialogResult.Yes
            Me.Dispose()
        End If
    End Sub
    Private Sub grd_Datos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd_Datos.DoubleClick
        ' Passing Me as the sender is harmless because bt_Select_Click never reads its sender.
        bt_Select_Click(Me, System.EventArgs.Empty)
    End Sub
    Private Sub mn_Select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mn_Select.Click
        bt_Select_Click(sender, e)
    End Sub
End Class
