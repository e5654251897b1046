' Wraps a standard CheckBox as a form control whose value is a small integer: 0 unchecked, 1
' checked, anything else indeterminate (read back as 2). Values go in through M_SetValue or
' M_InitializeControl, all of which funnel into _ActualizaEstado. User clicks come back through
' CheckBox_CheckedChanged, which validates the click, stores the value and raises the change
' events. P_CurrentValue is shared by both paths: once a new state is applied, a change to a value
' already stored there is ignored, and that stops reverts and initialization from re-triggering
' validation.
Imports QuaneDex

<System.Drawing.ToolboxBitmap( _
    GetType(System.Windows.Forms.CheckBox))> _
Public Class ET_C_CheckBox
    Inherits ET_C_BaseControl

#Region " ----------------------------------------------------- PROPIEDADES "
    ''' <summary>
    ''' Caption shown by the inner CheckBox until P_Text or M_SetText replaces it.
    ''' </summary>
    Private _Text As String = "ET_C_CheckBox"
    Private _Transparent As Boolean
    ''' <summary>
    ''' Last value accepted through CheckedChanged or set at initialization; CheckedChanged compares
    ''' against it to ignore repeat changes.
    ''' </summary>
    Private _CurrentValue As Int16
    Private _InitialValue As Int16
    Private _DefaultValue As Int16
#End Region

#Region " -------------------------------------------------- Eventos "
    Public Event E_ControlChange(ByVal nValue As Int16)
    ''' <summary>
    ''' Raised during validation; a handler can set P_ValidOk to False to reject the user's click.
    ''' </summary>
    Public Event E_ControlValid(ByVal nValue As Int16)
    Public Event E_SetUp()
#End Region

#Region " ----------------------------------------------- Propertys "

    Public Property P_Text() As String
        Get
            Return _Text
        End Get
        Set(ByVal Value As String)
            _Text = Value
            Me.CheckBox.Text = _Text
        End Set
    End Property
    Public Property P_Transparent() As Boolean
        Get
            Return _Transparent
        End Get
        Set(ByVal Value As Boolean)
            _Transparent = Value
            Call ActualizaColores()
        End Set
    End Property

    Public Property P_DefaultValue() As Int16
        Get
            Return _DefaultValue
        End Get
        Set(ByVal Value As Int16)
            _DefaultValue = Value
            ' Updates the preview only in the designer, and only once the inner CheckBox exists.
            If Me.DesignMode = True _
                AndAlso Me.CheckBox.Created Then
                Call _ActualizaEstado(P_DefaultValue)
            End If
        End Set
    End Property


    Public Property P_InitialValue() As Int16
        Get
            Return _InitialValue
        End Get
        Set(ByVal Value As Int16)
            _InitialValue = Value
        End Set
    End Property

    Public Property P_CurrentValue() As Int16
        Get
            Return _CurrentValue
        End Get
        Set(ByVal Value As Int16)
            _CurrentValue = Value
        End Set
    End Property

#End Region

#Region " ----------------------------------------- Formulario y contrles "
    Private Sub ET_C_CheckBox_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.BackColorChanged
        Me.CheckBox.BackColor = Me.BackColor
    End Sub

    Private Sub ET_C_CheckBox_FontChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.FontChanged
        Me.CheckBox.Font = Me.Font
    End Sub

    Private Sub ET_C_CheckBox_ForeColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ForeColorChanged
        Me.CheckBox.ForeColor = Me.ForeColor
    End Sub


    Private Sub ET_C_CheckBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.DesignMode = True Then _ActualizaEstado(P_DefaultValue)
        Me.CheckBox.Text = P_Text
        RaiseEvent E_SetUp()
    End Sub
#End Region

#Region " --------------------------------------------------- METODOS "

    ''' <summary>
    ''' IIf returns Object, so True becomes 1 and False becomes 0 only after conversion to Int16.
    ''' </summary>
    Public Sub M_SetValue(ByVal lValue As Boolean,
                          Optional ByVal lNoRaiseUpdated As Boolean = False)
        Me._ActualizaEstado(IIf(lValue, 1, 0), lNoRaiseUpdated)
    End Sub

    Public Sub M_SetValue(ByVal nValue As Int16,
                          Optional ByVal lNoRaiseUpdated As Boolean = False)
        Me._ActualizaEstado(nValue, lNoRaiseUpdated)
    End Sub

    Public Sub M_SetValue(ByVal nValue As Integer,
                          Optional ByVal lNoRaiseUpdated As Boolean = False)
        Me._ActualizaEstado(nValue, lNoRaiseUpdated)
    End Sub

    ''' <summary>
    ''' Inverse of the mapping in _ActualizaEstado, except that every indeterminate state reads as
    ''' 2.
    ''' </summary>
    Public Function M_GetValue() As Int16
        If Me.CheckBox.CheckState = CheckState.Checked Then
            Return 1
        ElseIf Me.CheckBox.CheckState = CheckState.Unchecked Then
            Return 0
        Else
            Return 2
        End If
    End Function

    Public Overrides Sub M_InitializeControl()
        Me.M_RegisterControl()
        MyBase.P_DefaultValue = Me.P_DefaultValue
        Dim oInitialValue As Object = Me.M_GetMyInitialValue()
        Dim nInitialValue As Int16
        ' A Boolean initial value maps to 1 or 0. Any other value goes through CSByte, so it must
        ' fit -128 to 127, or the conversion fails.
        If oInitialValue.GetType Is GetType(Boolean) Then
            nInitialValue = IIf(oInitialValue, 1, 0)
        Else
            nInitialValue = CSByte(oInitialValue)
        End If
        ' Both stored values are set before the CheckBox changes, so CheckedChanged sees an equal
        ' value and exits without validating or raising E_ControlChange.
        Me.P_InitialValue = nInitialValue
        Me.P_CurrentValue = nInitialValue
        '
        Me._ActualizaEstado(nInitialValue)
    End Sub

    Public Overrides Function M_OkToSave() As String
        ' Always returns an empty string.
        Return String.Empty
    End Function

    Public Overrides Sub M_SetText(ByVal cText As String)
        Me.AutoSize = True
        Me.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CheckBox.AutoSize = True
        ' Null or empty text leaves the current caption, but auto-sizing is still switched on.
        If String.IsNullOrEmpty(cText) = False Then
            Me.CheckBox.Text = cText
        End If
    End Sub

#End Region

    Private Function ET_C_CheckBox_Validating() As Boolean
        Dim nValue As Int16 = 0
        Select Case Me.CheckBox.CheckState
            Case CheckState.Checked
                nValue = 1
            Case CheckState.Indeterminate
                nValue = 2
        End Select
        ' Starts as valid; only an E_ControlValid handler can change the result.
        Me.P_ValidOk = True
        RaiseEvent E_ControlValid(nValue)
        Return Me.P_ValidOk
    End Function

    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles CheckBox.CheckedChanged
        If Me.DesignMode Then Exit Sub
        Dim nValue As Int16 = Me.M_GetValue()
        ' Example: the control is disabled and a click turns it from 0 to 1. The next line flips
        ' it back, CheckedChanged fires again, M_GetValue returns 0 and equals P_CurrentValue, so
        ' the handler exits here.
        If Me.P_CurrentValue = nValue Then Exit Sub
        If Me.P_Enabled = False Then
            Me.CheckBox.Checked = Not Me.CheckBox.Checked
        Else
            If Not Me.ET_C_CheckBox_Validating() Then
                Me.CheckBox.Checked = Not Me.CheckBox.Checked
            Else
                ' Runs before P_CurrentValue is updated; P_IgnoreValidation is passed through and
                ' also suppresses E_ControlChange.
                Call Me.M_ControlValidOk(nValue, 0, 0, Me.P_IgnoreValidation)
                Me.P_CurrentValue = nValue
                If Me.P_IgnoreValidation = False Then
                    RaiseEvent E_ControlChange(nValue)
                End If
            End If
        End If
    End Sub


    Private Sub _ActualizaEstado(ByVal nValue As Int16,
                                 Optional ByVal lNoRaiseUpdated As Boolean = False)
        Dim lasIgnoreValidation As Boolean = Me.P_IgnoreValidation
        Dim lasEnabled As Boolean = Me.P_Enabled
        ' Forces enabled so CheckedChanged does not undo this programmatic change; the saved state
        ' is restored at the end.
        Me.P_Enabled = True

        If lNoRaiseUpdated Then
            ' Setting P_IgnoreValidation keeps CheckedChanged from raising E_ControlChange for
            ' this change.
            Me.P_IgnoreValidation = True
        Else
            Me.P_IgnoreValidation = lasIgnoreValidation
        End If

        Select Case nValue
            Case 0
                Me.CheckBox.CheckState = CheckState.Unchecked
            Case 1
                Me.CheckBox.CheckState = CheckState.Checked
            Case Else
                Me.CheckBox.CheckState = CheckState.Indeterminate
        End Select

        Me.P_IgnoreValidation = lasIgnoreValidation
        Me.P_Enabled = lasEnabled

    End Sub

End Class
