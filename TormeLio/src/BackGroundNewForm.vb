' Opens an edit form through the owner form's application object and hands it a control and a text
' value, deferring that work through a BackgroundWorker. DoWork only reports progress, and the
' ProgressChanged handler does the real work. When Start is called from a Windows Forms thread,
' BackgroundWorker raises ProgressChanged back on that thread, so the form is created there rather
' than on the worker thread. Construct the object, then call Start once; Dispose only drops the
' worker reference.
Imports System.ComponentModel
Imports QuaneDex


Public Class BackGroundNewForm
    Implements IDisposable

    Private WithEvents oBackGround As BackgroundWorker
    Private oControl As Control
    Private Texto As String
    Private EditForm As QuaneDex.ET_F_BaseClass
    Private EditFormName As String
    Private EditFormAssembly As String


    Public Sub New(ByRef oForm As QuaneDex.ET_F_BaseClass, ByRef oCntrl As Control, cValue As String, cNewForm As String, cEditFormAssembly As String)

        Me.oControl = oCntrl
        Me.Texto = cValue
        Me.EditForm = oForm
        Me.EditFormName = cNewForm
        Me.EditFormAssembly = cEditFormAssembly
        Me.oBackGround = New BackgroundWorker
        ' Must stay True: ReportProgress in DoWork throws InvalidOperationException when progress
        ' reporting is off.
        Me.oBackGround.WorkerReportsProgress = True

    End Sub

    Public Sub Start()

        ' RunWorkerAsync throws if the worker is still busy, so a second Start before the first
        ' finishes fails.
        oBackGround.RunWorkerAsync()

    End Sub

    Private Sub oBackGround_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles oBackGround.DoWork
        ' Reporting 0 is just a signal to reach ProgressChanged; the percentage is never read.
        oBackGround.ReportProgress(0)

    End Sub

    Private Sub oBackGround_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles oBackGround.ProgressChanged
        Dim oEditForm As QuaneDex.ET_F_BaseClass
        ' The form is built from the stored name and assembly, with zero and empty strings for the
        ' remaining arguments, then given the control and text captured in the constructor.
        oEditForm = Me.EditForm.P_App.M_App_DoForm(Me.EditFormName, Me.EditFormAssembly, 0, "", "", "", "", "", "", "", "", "", "")
        oEditForm.M_EditControl(Me.oControl, Me.Texto)

    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Para detectar llamadas redundantes

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.oBackGround = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Se agrega el código de Visual Basic para implementar a la perfección el modelo IDisposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' No cambie este código. Ponga el código de limpieza en el Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
