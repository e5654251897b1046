''' <summary>
''' Control whose load event fills its grid with eleven sample rows. It also stores a dataset, a
''' security ID, a file-type ID and an enabled flag, which callers set and read through properties
''' without any other shown code using them.
''' </summary>
Public Class ET_C_File
    Private _Data As DataSet
    Private _SecurityId As Integer = 0
    Private _FileTypeId As Integer = 0
    Private _Enabled As Boolean = True

#Region "PROPIEDADES DEL CONTROL"
    ''' <summary>
    ''' These attributes label the property in a designer's property grid and group it under the
    ''' "ET" category.
    ''' </summary>
    <System.ComponentModel.Description("Recoge el ID del tipo de Expediente.")> _
    <System.ComponentModel.Category("ET")> _
    Property P_FileTypeId() As Integer
        Get
            Return _FileTypeId
        End Get
        Set(ByVal value As Integer)
            _FileTypeId = value
        End Set
    End Property

    Property P_SecurityId() As Integer
        Get
            Return _SecurityId
        End Get
        Set(ByVal value As Integer)
            _SecurityId = value
        End Set
    End Property

    Property P_Enabled() As Boolean
        Get
            Return _Enabled
        End Get
        Set(ByVal value As Boolean)
            _Enabled = value
        End Set
    End Property

    Property P_Data() As DataSet
        Get
            Return _Data
        End Get
        Set(ByVal value As DataSet)
            _Data = value
        End Set
    End Property

#End Region

    Private Sub bt_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Open.Click
    End Sub

    Private Sub ET_C_File_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = New DataTable

        With dt
            .Columns.Add("Col_1", GetType(System.String))

            ' Inclusive bounds give eleven rows, "Fila 0" through "Fila 10".
            For index As Integer = 0 To 10
                .Rows.Add()
                ' The table starts empty, so the row just appended sits at position index.
                .Rows(index).Item(0) = "Fila " & index.ToString
            Next
        End With

        ' The grid shows the table's single column.
        Me.ET_C_File_Grid.DataSource = dt
    End Sub
End Class
