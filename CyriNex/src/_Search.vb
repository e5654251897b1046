' Extends the QuaneDex search form and handles the events it raises for deleting, delete
' confirmation, opening, setup and toolbar clicks. The delete handlers wrap the record id in an
' integer SQL parameter named loxid, and the handlers other than the toolbar one branch on P_DBId.
Imports QuaneDex

Imports TormeLio


Public Class _Search
    Inherits QuaneDex.ET_F_Search

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Private Sub _Search_E_Delete(ByVal nId As Integer) Handles MyBase.E_Delete
        Dim parm(0) As SqlClient.SqlParameter

        ' The parameter name loxid and the Int type have to match what the receiving SQL command
        ' expects.
        parm(0) = New SqlClient.SqlParameter("loxid", SqlDbType.Int)
        parm(0).Value = nId

        Select Case P_DBId
          Case 1
        End Select

    End Sub

    Private Sub _Search_E_OkToDelete(ByVal nId As Integer) Handles MyBase.E_OkToDelete
        Dim parm(0) As SqlClient.SqlParameter

        parm(0) = New SqlClient.SqlParameter("loxid", SqlDbType.Int)
        parm(0).Value = nId

        Select Case P_DBId
          Case 1
        End Select

    End Sub

    Private Sub _Search_E_OkToOpen() Handles Me.E_OkToOpen

        Select Case P_DBId
          Case 1
        End Select

    End Sub

    Private Sub _Search_E_SetUp() Handles MyBase.E_SetUp

        Select Case P_DBId
          Case 1
        End Select

    End Sub

    Private Sub _Search_E_ToolStripButtonClick(ByVal sender As System.Windows.Forms.ToolStripButton) Handles MyBase.E_ToolStripButtonClick

        ' Buttons are matched by their Name property, so renaming a toolbar button stops its Case
        ' from matching.
        Select Case sender.Name
          Case "xxxxxx"

        End Select

    End Sub

End Class
