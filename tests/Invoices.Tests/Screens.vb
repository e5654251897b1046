Imports System.Reflection
Imports Xunit

''' <summary>
''' The program's main window, started as its start command starts it, and the Inv_* screens it
''' opens (M_App_DoForm, as the Facturas menu, the search screens and the grids do). Controls
''' are reached by name and take values through M_SetValue, as a user's typing does; message
''' boxes are answered as a user would.
''' </summary>
Public Class Screens
    Implements IDisposable

    Public ReadOnly Main As CyriNex._WinMain
    ''' <summary>Texts of the message boxes shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answer to the next questions (a box with one button gets OK).</summary>
    Public Answer As DialogResult = DialogResult.Yes
    ''' <summary>Exceptions that reached the message loop (the program shows them in a dialog).</summary>
    Public ReadOnly Errors As New List(Of String)
    Private WithEvents oTimer As New Timer With {.Interval = 100}

    Public Sub New()
        ' The program reads config\SQLConfig.xml from the current directory, as its start command does.
        Environment.CurrentDirectory = AppContext.BaseDirectory
        oTimer.Start()
        AddHandler Application.ThreadException, AddressOf M_Error
        ' The screens read the main window's default instance (_WinMain.P_SysTipo...), as in the
        ' program, whose start form it is.
        Dim oMy = GetType(CyriNex._WinMain).Assembly.GetType("CyriNex.My.MyProject")
        Dim oForms = oMy.GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing, Nothing)
        Main = CType(oForms.GetType.GetProperty("_WinMain").GetValue(oForms, Nothing), CyriNex._WinMain)
        Try
            Main.Show()
        Catch ex As ObjectDisposedException
            Throw New InvalidOperationException(String.Join(" | ", Messages.Concat(Errors)), ex)
        End Try
        ' The test host has no entry assembly, whose date is the program's version: the end of
        ' the main window's Load (E_App_SetUp) is raised as Load raises it.
        If Errors.RemoveAll(Function(c) c.Contains("M_App_LoadVersion")) > 0 Then
            Dim oEvento = CType(GetType(QuaneDex.ET_F_Main).GetField("E_App_SetUpEvent", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Main), [Delegate])
            oEvento.DynamicInvoke()
        End If
        Application.DoEvents()
        Check()
    End Sub

    ''' <summary>
    ''' The test host's command line, read by the main window as a connection name, also gives
    ''' one at start.
    ''' </summary>
    Private Sub oTimer_Tick(sender As Object, e As EventArgs) Handles oTimer.Tick
        For Each oForm In Application.OpenForms.Cast(Of Form).ToList
            If oForm.GetType.Name = "MessageBoxForm" AndAlso oForm.Visible Then
                Messages.Add(oForm.Text & ": " & String.Join(" ", oForm.Controls.Cast(Of Control).Select(Function(c) c.Text)) & M_Texto(oForm))
                oForm.DialogResult = If(oForm.Controls.OfType(Of Button).Count = 1, DialogResult.OK, Answer)
            ElseIf oForm.GetType.Name = "ET_F_StopSave" AndAlso oForm.Visible Then
                ' What blocks a save: the empty required fields and the form's own text.
                Messages.Add("ET_F_StopSave: " & String.Join(" ", oForm.Controls.OfType(Of TextBox).Select(Function(c) c.Text)))
                oForm.Close()
            End If
        Next
    End Sub

    Public Sub Check()
        Dim cErrores = String.Join(vbLf, Errors)
        Errors.Clear()
        If cErrores <> "" Then Throw New Xunit.Sdk.XunitException(cErrores)
    End Sub

    Private Sub M_Error(sender As Object, e As Threading.ThreadExceptionEventArgs)
        Errors.Add(e.Exception.ToString)
    End Sub

    Private Shared Function M_Texto(oForm As Form) As String
        Dim oField = oForm.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(oField Is Nothing, String.Empty, " " & CStr(oField.GetValue(oForm)))
    End Function

    ''' <summary>
    ''' Opens a screen as the menu and the grids do (the test host is not CyriNex.exe, so the
    ''' assembly is named).
    ''' </summary>
    Public Function Open(Of T As QuaneDex.ET_F_BaseClass)(nId As Integer, ParamArray aPar() As String) As T
        Dim p = aPar.Concat(Enumerable.Repeat(String.Empty, 10)).ToArray
        Dim oForm = Main.M_App_DoForm(GetType(T).Name, "CyriNex", nId, p(0), p(1), p(2), p(3), p(4), p(5), p(6), p(7), p(8), p(9))
        Application.DoEvents()
        Return CType(oForm, T)
    End Function

    ''' <summary>
    ''' A value typed or picked in a control (its M_SetValue, late bound to the control's overload).
    ''' </summary>
    Public Shared Sub Teclea(oForm As Object, cName As String, oValue As Object)
        Dim oCtl As Object = Ctl(Of Object)(oForm, cName)
        oCtl.M_SetValue(oValue)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Archivo > Guardar (the window stays open).
    ''' </summary>
    Public ReadOnly Property Texto As String
        Get
            Return String.Join(vbLf, Messages)
        End Get
    End Property

    Public Function Guarda() As Boolean
        ' As ET_F_Main.M_App_Save, which also swallows what the save throws.
        Dim oForm = CType(Main.ActiveMdiChild, QuaneDex.ET_F_Edit)
        oForm.Validate()
        Dim lOk = oForm.M_DBSave(True)
        Application.DoEvents()
        Check()
        Return lOk
    End Function

    Public Shared Function Ctl(Of T)(oForm As Object, cName As String) As T
        Dim oProp = oForm.GetType.GetProperty(cName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return CType(oProp.GetValue(oForm, Nothing), T)
    End Function

    ''' <summary>
    ''' What a grid's New button opens, with the program's assembly named.
    ''' </summary>
    Public Shared Sub GridNew(oForm As Object, cGrid As String)
        Dim oGrid = Ctl(Of TormeLio.ET_C_GridCmd)(oForm, cGrid)
        oGrid.P_EditFormAssembly = "CyriNex"
        oGrid.bt_New.PerformClick()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each oForm In Main.MdiChildren
            CType(oForm, QuaneDex.ET_F_BaseClass).P_Updated = False
            oForm.Close()
        Next
        Main.Dispose()
        oTimer.Stop()
        RemoveHandler Application.ThreadException, AddressOf M_Error
    End Sub

End Class
