''' <summary>
''' Wraps an inner Label inside the shared base control so it can sit in forms beside the editable
''' fields. Font and color changes on the outer control are copied onto the inner label, and the
''' outer width follows the label when it auto-sizes. It joins the initialization and save checks
''' but never gives a reason to block saving.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.Label))> _
Public Class ET_C_Label
    Inherits ET_C_BaseControl

#Region "CLASS MEMBERS - Properties "
    Private _Text As String
    Private _Transparent As Boolean = False

    Public Property P_Text As String
        Get
            Return _Text
        End Get
        Set(ByVal value As String)
            _Text = value
            ' The text is kept in a field as well as on the label, so the getter returns the last
            ' value set here even after M_SetText has changed the label directly.
            Me.Label.Text = value
        End Set
    End Property
    Public Property P_Transparent As Boolean
        Get
            Return _Transparent
        End Get
        Set(ByVal value As Boolean)
            _Transparent = value
            ' Only the flag is stored here; ActualizaColores does the recoloring and also runs on
            ' load in design mode.
            Me.ActualizaColores()
        End Set
    End Property
#End Region

#Region "CLASS MEMBERS -Eventos del Formulario"
    Public Event E_InitialValueStart()
    Public Event E_InitialValueEnd()
#End Region

#Region "CLASS MEMBERS - Initialize & Load  "
    ''' <summary>
    ''' These three handlers forward appearance changes to the inner label, so setting BackColor,
    ''' Font or ForeColor on this control is enough.
    ''' </summary>
    Private Sub ET_C_Label_BackColorChanged(sender As Object, e As System.EventArgs) Handles Me.BackColorChanged
        Me.Label.BackColor = Me.BackColor
    End Sub
    Private Sub ET_C_Label_FontChanged(sender As Object, e As System.EventArgs) Handles Me.FontChanged
        Me.Label.Font = Me.Font
    End Sub
    Private Sub ET_C_Label_ForeColorChanged(sender As Object, e As System.EventArgs) Handles Me.ForeColorChanged
        Me.Label.ForeColor = Me.ForeColor
    End Sub

    Private Sub Label_AutoSizeChanged(sender As Object, e As System.EventArgs) Handles Label.AutoSizeChanged
        ' The outer control takes the label's width so auto-sized text is not clipped; height is
        ' not synced.
        Me.Width = Me.Label.Width
    End Sub

    Private Sub ET_C_Label_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' A high tab index and no tab stop keep this display-only control out of keyboard
        ' navigation.
        Me.TabIndex = 999
        Me.TabStop = False
        If Me.DesignMode Then
            Me.ActualizaColores()
        End If
        RaiseEvent E_SetUp()
    End Sub


    Public Overrides Sub M_InitializeControl()

        ' A missing default becomes an empty string before the control registers itself and then
        ' loads its initial value.
        If P_DefaultValue Is Nothing Then
            P_DefaultValue = String.Empty
        End If

        Me.M_RegisterControl()
        Me.M_GetMyInitialValue()
    End Sub
    Public Overrides Function M_OkToSave() As String
        Return String.Empty
    End Function
#End Region

#Region "CLASS MEMBERS -Modifiers"
    Public Overrides Sub M_SetText(cText As String)
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Label.AutoSize = True
        ' Null or empty text is ignored, so the label keeps its old text, but the auto-size
        ' settings above still apply.
        If Not String.IsNullOrEmpty(cText) Then
            Me.Label.Text = cText
        End If
    End Sub
#End Region

#Region "CLASS MEMBERS -Eventos del Formulario"
    Public Event E_SetUp()
#End Region

End Class
