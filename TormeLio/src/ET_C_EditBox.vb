' Wraps a text box in the shared base control, mirroring colors, tab stop and read-only state onto
' it and routing edits through validation. When focus leaves, the trimmed text is compared with
' the current value. Only a changed value raises E_ControlValid, where handlers may rewrite the
' value or clear P_ValidOk to reject it. An accepted value is committed with M_ControlValidOk.
' M_SetValue uses the same commit path for values set from code, enabling the control for the
' duration so the text change is not reverted.
Imports System.ComponentModel
Public Class ET_C_EditBox
    Inherits ET_C_BaseControl

    Private _Readonly As Boolean = False
    Public Property P_Readonly As Boolean
        Get
            Return _Readonly
        End Get
        Set(value As Boolean)
            _Readonly = value
            TextBox.ReadOnly = value
        End Set
    End Property
    Public Event E_SetUp()
    Public Event E_ControlValid(ByRef cValue As String)
    Public Event E_TextChange(cValue As String)
    Private Sub ET_C_EditBox_BackColorChanged(sender As Object, e As EventArgs) Handles Me.BackColorChanged
        TextBox.BackColor = Me.BackColor
    End Sub
    Private Sub ET_C_EditBox_ForeColorChanged(sender As Object, e As EventArgs) Handles Me.ForeColorChanged
        TextBox.ForeColor = Me.ForeColor
    End Sub
    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs) Handles TextBox.TextChanged
        ' While disabled, any text change beeps and puts back the committed value, so typing
        ' cannot alter it; M_SetValue relies on enabling first.
        If P_Enabled = False Then
            Beep()
            TextBox.Text = P_CurrentValue.ToString()
        Else
            RaiseEvent E_TextChange(TextBox.Text)
        End If
    End Sub
    Private Sub ET_C_EditBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode = False Then
            ' Outside the designer both values start empty, so the first validation compares
            ' against an empty string.
            P_CurrentValue = String.Empty
            P_InitialValue = String.Empty
        End If
        TextBox.TabStop = Me.TabStop
        RaiseEvent E_SetUp()
    End Sub
    Private Sub ET_C_EditBox_TabStopChanged(sender As Object, e As EventArgs) Handles Me.TabStopChanged
        TextBox.TabStop = Me.TabStop
    End Sub

    Private Sub ET_C_EditBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        Dim cValue As String = TextBox.Text.Trim()
        ' An unchanged value skips validation and events, but the box is still normalized to its
        ' trimmed form; for example, current "abc" with typed " abc " leaves "abc" and raises
        ' nothing.
        If P_CurrentValue.ToString.Trim.Equals(cValue) Then
            TextBox.Text = cValue
            Exit Sub
        End If

        P_ValidOk = True
        ' cValue is passed ByRef, so a handler can replace the text that ends up displayed and
        ' committed.
        RaiseEvent E_ControlValid(cValue)
        If P_ValidOk = False Then
            TextBox.Text = P_CurrentValue.ToString()
            ' A rejection restores the last committed value and cancels validation, which keeps
            ' focus in the control.
            e.Cancel = True
        Else
            TextBox.Text = cValue
            M_ControlValidOk(cValue, 0, 2, False)
        End If
    End Sub
    Public Overrides Sub M_InitializeControl()
        M_RegisterControl()

        If P_DefaultValue Is Nothing Then P_DefaultValue = String.Empty
        TextBox.Text = M_GetMyInitialValue.ToString()

        If P_MaxLength <> 0 Then
            TextBox.MaxLength = P_MaxLength
        End If
    End Sub
    Public Overrides Function M_OkToSave() As String
        ' Returns the caption, or the control name when no caption is set, if an empty box must
        ' block saving; an empty string means saving may proceed.
        If P_NoSaveIfEmpty And String.IsNullOrEmpty(TextBox.Text) Then
            If String.IsNullOrEmpty(P_NoSaveIfEmptyCaption) Then
                Return Name
            Else
                Return P_NoSaveIfEmptyCaption
            End If
        End If
        Return String.Empty
    End Function
    Public Function M_GetValue() As String
        Return P_CurrentValue.ToString()
    End Function

    ''' <param name="lNoRaiseUpdated">Si es true, No se dispara el evento Updated ni se actualizar los datos originales de EditFinish 
    ''' (usado por modulos que requieran mantener los datos originales, porejemplo Imagenes).</param>
    Public Sub M_SetValue(cValue As String, Optional lNoRaiseUpdated As Boolean = False)
        ' The enabled state is saved and forced on so that TextChanged raises E_TextChange instead
        ' of reverting the new text.
        Dim lSaveEnabled = P_Enabled
        P_Enabled = True
        TextBox.Text = cValue
        M_ControlValidOk(cValue, 0, 2, lNoRaiseUpdated)
        P_Enabled = lSaveEnabled
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Copy and paste shortcuts handled by the helper are consumed here; any other key goes to
        ' the base handling.
        Dim lHappend As Boolean = ET_C_Funciones._CopyPasteKeys(TextBox, msg, keyData)
        If lHappend = False Then
            Return MyBase.ProcessCmdKey(msg, keyData)
        Else
            Return True
        End If
    End Function
End Class
