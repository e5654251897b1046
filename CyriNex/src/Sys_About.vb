''' <summary>
''' Shows an about box: at setup it fills the version label from the configuration table, and
''' clicking the link opens a web page.
''' </summary>
Public Class Sys_About

    Private Sub Sys_About_E_SetUp() Handles Me.E_SetUp
        Dim _fields As List(Of Object) = P_Data.M_DBSQLExecReader("select n_version, d_updated from Sys_Cfg", Nothing)
        ' If the query returns nothing, the label keeps its "###" marker.
        If _fields IsNot Nothing Then
            ' The version shows with one decimal plus the update date, so version 3 becomes "3.0
            ' (date)".
            Me.lblVersion.P_Text = Me.lblVersion.P_Text.Replace("###", CType(_fields(0), Double).ToString("N1") + " (" + CDate(_fields(1)).ToString() + ")")
            Me.lblVersion.AutoSize = True
            Me.lblVersion.Label.AutoSize = True
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.syvovan.example/cyrinex")
    End Sub
End Class
