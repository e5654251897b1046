Imports System.Reflection

''' <summary>
''' The program's main window, started as its start command starts it, with the message boxes it
''' shows answered as a user would (one button: OK; otherwise Answer) and their texts kept.
''' </summary>
Public Class MainWindow
    Implements IDisposable

    Public ReadOnly Main As CyriNex._WinMain
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    Private WithEvents oTimer As New Timer With {.Interval = 100}

    Public Sub New()
        ' The program reads config\SQLConfig.xml from the current directory.
        Environment.CurrentDirectory = AppContext.BaseDirectory
        ' The program takes its first argument (here the test host's) as the name of a stored
        ' connection (windowmast.csf): the test's one is the program's database.
        Dim oCfg As New QuaneDex.ETConenctionsCfg
        oCfg.dtGrdConexiones.Rows.Add(1, Environment.GetCommandLineArgs()(1), "127.0.0.1:55432", "cyrinex", False, "cyrinex", "cyrinex", "")
        oCfg.SaveFile(AppContext.BaseDirectory)
        oTimer.Start()
        Main = New CyriNex._WinMain
        Try
            Main.Show()
        Catch ex As ObjectDisposedException
            Throw New InvalidOperationException(String.Join(" | ", Messages), ex)
        End Try
        Wait(2000)
    End Sub

    Private Sub oTimer_Tick(sender As Object, e As EventArgs) Handles oTimer.Tick
        For Each oForm In Application.OpenForms.Cast(Of Form).ToList
            If oForm.GetType.Name = "MessageBoxForm" AndAlso oForm.Visible Then
                Dim oText = oForm.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Messages.Add(If(oText Is Nothing, oForm.Text, CStr(oText.GetValue(oForm))))
                oForm.DialogResult = If(oForm.Controls.OfType(Of Button).Count = 1, DialogResult.OK, Answer)
            End If
        Next
    End Sub

    ''' <summary>Lets the window work (events, downloads) for the given time.</summary>
    Public Shared Sub Wait(nMilliseconds As Integer)
        Dim dEnd = Date.Now.AddMilliseconds(nMilliseconds)
        While Date.Now < dEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>A control (a WithEvents field) of a form, by name.</summary>
    Public Shared Function Ctl(Of T)(oForm As Object, cName As String) As T
        Return CType(oForm.GetType.GetProperty(cName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(oForm, Nothing), T)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each oForm In Main.MdiChildren
            CType(oForm, QuaneDex.ET_F_BaseClass).P_Updated = False
            oForm.Close()
        Next
        Main.Dispose()
        oTimer.Stop()
    End Sub

End Class
