' Stand-in for the MetroFramework Windows Forms library (no package serves it), written from the
' calls of CyriNexConfig: its forms, controls, enums and MetroMessageBox on the plain
' Windows Forms classes. Only the members the project uses.

Namespace MetroFramework

    Public Enum MetroColorStyle
        Blue
        White
    End Enum

    Public Enum MetroThemeStyle
        Light
    End Enum

    Public NotInheritable Class MetroMessageBox
        Private Sub New()
        End Sub

        Public Shared Function Show(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            ' Shows a standard Windows message box with the same text, title, buttons and icon,
            ' whereas MetroFramework's MetroMessageBox draws its own themed box over the owner
            ' form.
            Return MessageBox.Show(owner, text, title, buttons, icon)
        End Function
    End Class

End Namespace

Namespace MetroFramework.Forms

    Public Enum MetroFormBorderStyle
        None
        FixedSingle
    End Enum

    Public Class MetroForm
        Inherits Form

        Private eBorderStyle As MetroFormBorderStyle = MetroFormBorderStyle.None

        ''' <summary>FixedSingle gives a window with a single fixed border.</summary>
        Public Property BorderStyle As MetroFormBorderStyle
            Get
                Return eBorderStyle
            End Get
            Set(value As MetroFormBorderStyle)
                eBorderStyle = value
                If value = MetroFormBorderStyle.FixedSingle Then
                    FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
                End If
            End Set
        End Property
    End Class

End Namespace

Namespace MetroFramework.Controls

    Public Class MetroButton
        Inherits Button

        ''' <summary>
        ''' Stored only: nothing here reads Style, so the button keeps the standard Button colours,
        ''' unlike MetroFramework, which colours the control by its style.
        ''' </summary>
        Public Property Style As MetroColorStyle = MetroColorStyle.Blue

        ''' <summary>Whether the control takes the focus.</summary>
        Public Property UseSelectable As Boolean
            Get
                Return GetStyle(ControlStyles.Selectable)
            End Get
            Set(value As Boolean)
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property
    End Class

    Public Class MetroTile
        Inherits MetroButton

        ''' <summary>A control shown inside the tile; Nothing for none.</summary>
        Public Property ActiveControl As Control
    End Class

    Public Class MetroLabel
        Inherits Label
    End Class

    Public Class MetroComboBox
        Inherits ComboBox

        Public Property UseSelectable As Boolean
            Get
                Return GetStyle(ControlStyles.Selectable)
            End Get
            Set(value As Boolean)
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property
    End Class

    Public Class MetroPanel
        Inherits Panel

        ''' <summary>
        ''' These six properties only hold their values; the panel keeps the standard Panel
        ''' scrollbars, unlike MetroFramework's MetroPanel, which draws its own scrollbars with
        ''' these settings.
        ''' </summary>
        Public Property HorizontalScrollbarBarColor As Boolean
        Public Property HorizontalScrollbarHighlightOnWheel As Boolean
        Public Property HorizontalScrollbarSize As Integer
        Public Property VerticalScrollbarBarColor As Boolean
        Public Property VerticalScrollbarHighlightOnWheel As Boolean
        Public Property VerticalScrollbarSize As Integer
    End Class

    Public Class MetroProgressBar
        Inherits ProgressBar

        Public Property ProgressBarStyle As ProgressBarStyle
            Get
                Return Style
            End Get
            Set(value As ProgressBarStyle)
                Style = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The forms set OwnerDraw; the list then draws its headers and rows the standard way.
    ''' </summary>
    Public Class MetroListView
        Inherits ListView

        Public Property UseSelectable As Boolean
            Get
                Return GetStyle(ControlStyles.Selectable)
            End Get
            Set(value As Boolean)
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property

        Protected Overrides Sub OnDrawColumnHeader(e As DrawListViewColumnHeaderEventArgs)
            e.DrawDefault = True
            MyBase.OnDrawColumnHeader(e)
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawListViewItemEventArgs)
            e.DrawDefault = True
            MyBase.OnDrawItem(e)
        End Sub

        Protected Overrides Sub OnDrawSubItem(e As DrawListViewSubItemEventArgs)
            e.DrawDefault = True
            MyBase.OnDrawSubItem(e)
        End Sub
    End Class

    ''' <summary>
    ''' A text box: a control that hosts a TextBox filling it, plus the side button that the
    ''' designer configures (CustomButton), hidden unless made visible.
    ''' </summary>
    Public Class MetroTextBox
        Inherits Control

        Public Class MetroTextButton
            Inherits MetroButton

            Public Property Theme As MetroThemeStyle = MetroThemeStyle.Light
        End Class

        Private ReadOnly oText As New TextBox
        Private ReadOnly oButton As New MetroTextButton

        Public Sub New()
            oText.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            oText.Dock = DockStyle.Fill
            oButton.Dock = DockStyle.Right
            oButton.Visible = False
            Controls.Add(oText)
            Controls.Add(oButton)
            AddHandler oText.TextChanged, Sub(sender As Object, e As EventArgs) OnTextChanged(e)
        End Sub

        Public ReadOnly Property CustomButton As MetroTextButton
            Get
                Return oButton
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return oText.Text
            End Get
            Set(value As String)
                oText.Text = value
            End Set
        End Property

        Public Property Lines As String()
            Get
                Return oText.Lines
            End Get
            Set(value As String())
                oText.Lines = value
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return oText.MaxLength
            End Get
            Set(value As Integer)
                oText.MaxLength = value
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return oText.PasswordChar
            End Get
            Set(value As Char)
                oText.PasswordChar = value
            End Set
        End Property

        Public Property ScrollBars As ScrollBars
            Get
                Return oText.ScrollBars
            End Get
            Set(value As ScrollBars)
                oText.ScrollBars = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return oText.SelectedText
            End Get
            Set(value As String)
                oText.SelectedText = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return oText.SelectionLength
            End Get
            Set(value As Integer)
                oText.SelectionLength = value
            End Set
        End Property

        Public Property SelectionStart As Integer
            Get
                Return oText.SelectionStart
            End Get
            Set(value As Integer)
                oText.SelectionStart = value
            End Set
        End Property

        Public Property ShortcutsEnabled As Boolean
            Get
                Return oText.ShortcutsEnabled
            End Get
            Set(value As Boolean)
                oText.ShortcutsEnabled = value
            End Set
        End Property

        Public Property UseSelectable As Boolean
            Get
                Return oText.TabStop
            End Get
            Set(value As Boolean)
                oText.TabStop = value
            End Set
        End Property

        ''' <summary>
        ''' Kept but never read: this stub draws no watermark, while MetroFramework's MetroTextBox
        ''' uses these to draw its placeholder text.
        ''' </summary>
        Public Property WaterMarkColor As Color
        Public Property WaterMarkFont As Font

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            oText.Focus()
        End Sub
    End Class

End Namespace
