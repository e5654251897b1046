Imports System.Reflection
Imports System.Threading

''' <summary>
''' The program started as its start command starts it: CyriNex.exe as the entry assembly of an
''' application domain of its own, in its folder (config\SQLConfig.xml), with its first argument
''' (here the test host's) naming a stored connection. Steps run in that domain on the main
''' window's thread; message boxes are answered as a user would (one button: OK; otherwise
''' Answer) and their texts kept; other dialogs are closed.
''' </summary>
Public Class Program
    Implements IDisposable

    Private ReadOnly oDomain As AppDomain
    Private ReadOnly oThread As Thread

    Public Sub New()
        Dim cDir As String = AppContext.BaseDirectory
        Environment.CurrentDirectory = cDir
        Dim oCfg As New QuaneDex.ETConenctionsCfg
        oCfg.dtGrdConexiones.Rows.Add(1, Environment.GetCommandLineArgs()(1), "127.0.0.1:55432", "cyrinex", False, "cyrinex", "cyrinex", "")
        oCfg.SaveFile(cDir)
        oDomain = AppDomain.CreateDomain("CyriNex", Nothing,
            New AppDomainSetup With {.ApplicationBase = cDir, .ConfigurationFile = IO.Path.Combine(cDir, "CyriNex.exe.config")})
        oThread = New Thread(Sub() oDomain.ExecuteAssembly(IO.Path.Combine(cDir, "CyriNex.exe")))
        oThread.SetApartmentState(ApartmentState.STA)
        oThread.Start()
        For i As Integer = 1 To 120
            Thread.Sleep(500)
            If Run(AddressOf Ready) = "1" Then Return
        Next
        Throw New InvalidOperationException("CyriNex did not start")
    End Sub

    ''' <summary>Runs a step in the program's domain; gives back the Result it leaves.</summary>
    Public Function Run(oStep As CrossAppDomainDelegate, Optional cArg As String = Nothing) As String
        oDomain.SetData("Arg", cArg)
        oDomain.SetData("Result", Nothing)
        oDomain.DoCallBack(oStep)
        Return CStr(oDomain.GetData("Result"))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(AddressOf Quit)
        oThread.Join(30000)
    End Sub

#Region "In the program's domain"

    Public Shared ReadOnly Messages As New List(Of String)
    Public Shared Answer As DialogResult = DialogResult.Yes
    Private Shared oTimer As Windows.Forms.Timer

    Public Shared ReadOnly Property Main As CyriNex._WinMain
        Get
            Return Application.OpenForms.OfType(Of CyriNex._WinMain)().FirstOrDefault()
        End Get
    End Property

    Public Shared ReadOnly Property Arg As String
        Get
            Return CStr(AppDomain.CurrentDomain.GetData("Arg"))
        End Get
    End Property

    Public Shared WriteOnly Property Result As String
        Set(value As String)
            AppDomain.CurrentDomain.SetData("Result", value)
        End Set
    End Property

    ''' <summary>Runs on the main window's thread.</summary>
    Public Shared Sub OnMain(oAction As Action)
        Main.Invoke(New MethodInvoker(Sub() oAction()))
    End Sub

    ''' <summary>Lets the window work (events, downloads) for the given time.</summary>
    Public Shared Sub Wait(nMilliseconds As Integer)
        Dim dEnd = Date.Now.AddMilliseconds(nMilliseconds)
        While Date.Now < dEnd
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>A control (a WithEvents field) of a form, by name.</summary>
    Public Shared Function Ctl(Of T)(oForm As Object, cName As String) As T
        Return CType(oForm.GetType.GetProperty(cName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(oForm, Nothing), T)
    End Function

    Private Shared Sub Ready()
        Dim oMain = Main
        If oMain Is Nothing OrElse Not oMain.IsHandleCreated Then Return
        OnMain(Sub()
                   oTimer = New Windows.Forms.Timer With {.Interval = 100}
                   AddHandler oTimer.Tick, AddressOf AnswerBoxes
                   oTimer.Start()
                   Wait(1000)
                   Result = "1"
               End Sub)
    End Sub

    Private Shared Sub AnswerBoxes(sender As Object, e As EventArgs)
        For Each oForm In Application.OpenForms.Cast(Of Form).ToList
            If oForm.GetType.Name = "MessageBoxForm" AndAlso oForm.Visible Then
                Dim oText = oForm.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Messages.Add(If(oText Is Nothing, oForm.Text, CStr(oText.GetValue(oForm))))
                oForm.DialogResult = If(oForm.Controls.OfType(Of Button).Count = 1, DialogResult.OK, Answer)
            ElseIf oForm.Modal AndAlso oForm.Visible Then
                ' Any other dialog (such as "Campos obligatorios pendientes") is named and closed.
                Messages.Add(oForm.Name & ": " & String.Join(" ", Texts(oForm)))
                oForm.Close()
            End If
        Next
    End Sub

    Private Shared Function Texts(oControl As Control) As IEnumerable(Of String)
        Return oControl.Controls.Cast(Of Control).SelectMany(Function(c) If(TypeOf c Is TextBoxBase, {c.Text}, Texts(c)))
    End Function

    Private Shared Sub Quit()
        If Main Is Nothing Then Return
        OnMain(Sub()
                   For Each oForm In Main.MdiChildren
                       CType(oForm, QuaneDex.ET_F_BaseClass).P_Updated = False
                       oForm.Close()
                   Next
                   Application.Exit()
               End Sub)
    End Sub

#End Region

End Class
