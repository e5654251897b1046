' Hosts a rich editor whose content is stored as XML, exposing it through the base control's value
' model. Enabled state is mapped onto the editor's read-only flag. Validation serializes the
' editor with SaveXml, lets E_ControlValid handlers veto through P_ValidOk, and commits the XML.
' M_SetValue accepts either XML or plain text and commits the serialized result.
Imports System.ComponentModel
Public Class ET_C_EditBoxXml
    Inherits ET_C_BaseControl

    Public Property P_Enabled As Boolean
        Set(value As Boolean)
            ' Enabled is not kept in a field; it is read back from the editor's read-only flag,
            ' and colors are refreshed on every change.
            C1Editor1.ReadOnly = Not value
            ActualizaColores()
        End Set
        Get
            Return Not (C1Editor1.ReadOnly)
        End Get
    End Property
    Public Event E_SetUp()
    Public Event E_ControlValid(ByRef cValue As String)
    Public Event E_TextChange(cValue As String)
    Public Event E_KeyDown(sender As Object, e As KeyEventArgs)
    Public Event E_DragDrop(sender As Object, e As DragEventArgs)

    Private Sub C1Editor1_DragDrop(sender As Object, e As DragEventArgs) Handles C1Editor1.DragDrop
        RaiseEvent E_DragDrop(sender, e)
    End Sub

    Private Sub ET_C_EditBoxXml_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        C1Editor1.TabStop = Me.TabStop
        RaiseEvent E_SetUp()
    End Sub
    Public Overrides Sub M_InitializeControl()
        M_RegisterControl()

        If P_DefaultValue Is Nothing Then P_DefaultValue = String.Empty
        ' An empty initial value leaves the editor's content as it is.
        Dim Value = M_GetMyInitialValue.ToString()
        If Not String.IsNullOrEmpty(Value) Then
            C1Editor1.LoadXml(Value, New Uri("c:\\"))
        End If
    End Sub
    Private Sub ET_C_EditBoxXml_TabStopChanged(sender As Object, e As EventArgs) Handles Me.TabStopChanged
        C1Editor1.TabStop = Me.TabStop
    End Sub
    Private Sub C1Editor1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles C1Editor1.Validating
        ' Read-only editors skip validation. Unlike the text box, every validation raises
        ' E_ControlValid even when nothing changed, and a rejection keeps the edited content in
        ' place.
        If P_Enabled Then
            Dim cValue As String = C1Editor1.SaveXml()
            P_ValidOk = True
            RaiseEvent E_ControlValid(cValue)
            If P_ValidOk = False Then
                e.Cancel = True
                Exit Sub
            End If
            M_ControlValidOk(cValue, 0, 2, False)
        End If
    End Sub
    Public Overrides Function M_OkToSave() As String
        ' The emptiness check uses the editor's plain text, not its XML.
        If P_NoSaveIfEmpty And String.IsNullOrEmpty(C1Editor1.Text) Then
            If String.IsNullOrEmpty(P_NoSaveIfEmptyCaption) Then
                Return Name
            Else
                Return P_NoSaveIfEmptyCaption
            End If
        End If
        Return ""
    End Function

    Public Function M_GetValue() As String
        Return C1Editor1.SaveXml()
    End Function

    Private Sub c1Editor1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles C1Editor1.KeyDown
        RaiseEvent E_KeyDown(sender, e)
    End Sub

    Public Sub M_SetValue(cValue As String)
        Dim lSaveEnabled = P_Enabled
        P_Enabled = True
        ' Values containing an XML declaration are parsed as a document, and anything else becomes
        ' plain text. Either way the committed value is re-serialized XML; for example, setting
        ' "hola" commits the SaveXml output, not "hola".
        If cValue.Contains("<?xml version") Then
            C1Editor1.LoadXml(cValue, New Uri("c:\\"))
        Else
            C1Editor1.Text = cValue
        End If
        M_ControlValidOk(C1Editor1.SaveXml(), 0, 2, False)
        P_Enabled = lSaveEnabled

    End Sub
End Class
