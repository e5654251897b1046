' A user control wraps an inner Button and forwards its click as E_Click. Each property setter
' stores a backing field and then pushes the value to the inner Button. M_ChangeEnabled applies
' the enabled state and, when the parent form is an ET_F_BaseClass with a user configuration, the
' button colors. It runs from P_Enabled, from initialization and on every visibility change.
' M_InitializeControl raises E_BeforeInitializeControl, then M_GetMyInitialValue raises
' E_InitialValueStart and E_InitialValueEnd around M_ChangeEnabled.
Imports QuaneDex
Imports ET_SysCfg

<ToolboxBitmap(GetType(System.Windows.Forms.Button))>
Public Class ET_C_Button

    Public Event E_Click()
    Public Event E_SetUp()


#Region "Métodos End"
    Public Event E_InitialValueStart()
    Public Event E_InitialValueEnd()
    Public Event E_BeforeInitializeControl()
#End Region

#Region "Atributos"
    Private _Text As String
    ''' <summary>
    ''' This holds the value last given to P_TabStop; its default of False reaches neither control
    ''' until the setter runs.
    ''' </summary>
    Private _TabStop As Boolean = False
    Private _Enabled As Boolean = True
    Private _Image As ImageList
    Private _Cancel As Boolean
    Private _ImageIndex As Integer
    Private _ImageNative As System.Drawing.Image
#End Region

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub


#Region "Propiedades Public"
    Public Property P_Cancel As Boolean
        Get
            Return _Cancel
        End Get
        Set(value As Boolean)
            _Cancel = value
        End Set
    End Property
    Public Property P_Enabled() As Boolean
        Get
            Return _Enabled
        End Get
        Set(ByVal Value As Boolean)
            _Enabled = Value
            ' The control and the inner Button change state at once, and colors are re-read from
            ' the parent form's configuration.
            M_ChangeEnabled()
        End Set
    End Property
    Public Property P_Image As ImageList
        Get
            P_Image = _Image
        End Get
        Set(value As ImageList)
            ' A non-null ImageList clears any native image, so only one image source is active.
            ' Setting Nothing here does not clear the native image, so the two setters do not call
            ' each other in a loop.
            If Not value Is Nothing Then
                P_ImageNative = Nothing
            End If
            _Image = value
            Button.ImageList = value
        End Set
    End Property
    Public Property P_ImageIndex As Integer
        Get
            P_ImageIndex = _ImageIndex
        End Get
        Set(value As Integer)
            _ImageIndex = value
            Button.ImageIndex = value
        End Set
    End Property
    Public Property P_ImageNative As System.Drawing.Image
        Get
            P_ImageNative = _ImageNative
        End Get
        Set(value As System.Drawing.Image)
            Dim MyBitmap As Bitmap = Nothing

            If Not value Is Nothing Then
                ' The index is reset before the ImageList is dropped, so no stale index is left
                ' for a later ImageList.
                P_ImageIndex = 0
                P_Image = Nothing
                'cargo el bitmap desde el image
                MyBitmap = New Bitmap(value)
                MyBitmap.MakeTransparent(Color.Magenta)
            End If
            Button.Image = MyBitmap
            _ImageNative = MyBitmap
        End Set
    End Property
    Public Property P_TabStop As Boolean
        Get
            Return _TabStop
        End Get
        Set(ByVal value As Boolean)
            _TabStop = value
            Button.TabStop = _TabStop
            ' Both the wrapper and the inner Button are set, so tab navigation skips or stops at
            ' both levels alike.
            Me.TabStop = _TabStop
        End Set
    End Property
    Public Property P_Text() As String
        Get
            Return _Text
        End Get
        Set(ByVal value As String)
            _Text = value
            Button.Text = value

        End Set
    End Property
#End Region

    Private Sub ET_C_Button_BackColorChanged(sender As Object, e As EventArgs) Handles Me.BackColorChanged
        ' Color changes made by M_ChangeEnabled reach the inner Button through this handler.
        Button.BackColor = Me.BackColor
    End Sub
    Private Sub ET_C_Button_ForeColorChanged(sender As Object, e As EventArgs) Handles Me.ForeColorChanged
        Button.ForeColor = Me.ForeColor

    End Sub
    Public Sub PerformClick()
        'Hago un click por cod
        Button.PerformClick()
    End Sub
    Private Sub ET_C_Button_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        If P_Cancel = True Then
            ' The inner Button, not the wrapper, becomes the form's CancelButton, so pressing Esc
            ' clicks it and raises E_Click.
            Me.ParentForm.CancelButton = Button

        End If
        RaiseEvent E_SetUp()
    End Sub
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button.Click
        RaiseEvent E_Click()
    End Sub
    Private Sub M_ChangeEnabled()
        Me.Enabled = _Enabled
        Button.Enabled = _Enabled
        ' Without a parent form the enabled state is still applied, but no configured colors can
        ' be read.
        If Me.ParentForm Is Nothing Then
            Exit Sub
        End If

        Dim usrCfg As ET_UsrCfg
        ' A parent form that is not an ET_F_BaseClass (a plain dialog) keeps the default colors.
        usrCfg = TryCast(Me.ParentForm, ET_F_BaseClass)?.P_UsrCgf

        If Not usrCfg Is Nothing Then
            Me.BackColor = usrCfg.P_ColorBCBut
            Me.ForeColor = usrCfg.P_ColorFCBut
        End If
    End Sub

#Region "Métodos End Public"

    Public Sub M_InitializeControl()
        RaiseEvent E_BeforeInitializeControl()
        Me.M_GetMyInitialValue()
    End Sub

    ''' <summary>
    ''' This always returns an empty string, and the optional parameters have no effect.
    ''' </summary>
    Public Function M_GetMyInitialValue(Optional ByVal nFormat As Short = 0, Optional ByVal nDecimals As Short = 2) As String
        RaiseEvent E_InitialValueStart()

        M_GetMyInitialValue = String.Empty


        Call M_ChangeEnabled()

        RaiseEvent E_InitialValueEnd()


    End Function
#End Region

    Private Sub ET_C_Button_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Re-running on visibility changes applies the colors once the control sits on its parent
        ' form.
        Call M_ChangeEnabled()
    End Sub
End Class
