' Stand-in for the ComponentOne C1Input library (C1.Win.C1Input), written from the project's calls:
' a TextBox that reads and shows a date or time in the chosen format, with a drop-down calendar
' (a MonthCalendar) and up/down keys.
Imports System.ComponentModel
Imports System.Globalization

Namespace C1.Win.C1Input

    ' The designers store ShortDate as the number 18 (CyriNex's date fields), so it keeps it.
    Public Enum FormatTypeEnum
        ShortDate = 18
        ShortTime
        LongTime
        Basic
        MaskDateMDY
    End Enum

    <Flags>
    Public Enum DropDownControlButtonFlags
        UpDown = 1
        DropDown = 2
    End Enum

    Public Class PostValidationEventArgs
        Inherits EventArgs
    End Class

    Public Class DateEditMonthCalendar
        Inherits MonthCalendar

        Public Property SelectedDate As Date
            Get
                Return SelectionStart
            End Get
            Set(value As Date)
                SetDate(value)
            End Set
        End Property
    End Class

    Public Class C1DateEdit
        Inherits TextBox
        Implements ISupportInitialize

        Public Event DropDownOpening(ByVal sender As Object, ByVal e As EventArgs)
        Public Event PostValidated(ByVal sender As Object, ByVal e As PostValidationEventArgs)

        Private _Value As Object = DBNull.Value
        Private _FormatType As FormatTypeEnum = FormatTypeEnum.ShortDate
        Private _VisibleButtons As DropDownControlButtonFlags = DropDownControlButtonFlags.DropDown
        Private _ShowDropDownButton As Boolean = True
        Private ReadOnly _Button As DropButton
        Private ReadOnly _Calendar As DateEditMonthCalendar
        Private _DropDown As ToolStripDropDown

        ''' <summary>
        ''' EmptyAsNull is only stored, and an empty text becomes DBNull whatever its value; in the
        ''' library, empty input becomes DBNull only when EmptyAsNull is True.
        ''' </summary>
        Public Property EmptyAsNull As Boolean
        Public Property MinShortYear As Integer
        Public Property MouseClickPassThrough As Boolean

        Public Sub New()
            MyBase.New()
            _Calendar = New DateEditMonthCalendar With {.MaxSelectionCount = 1}
            AddHandler _Calendar.DateSelected, AddressOf Calendar_DateSelected
            _Button = New DropButton With {.Dock = DockStyle.Right, .Width = 17, .Cursor = Cursors.Default}
            AddHandler _Button.MouseDown, AddressOf Button_MouseDown
            Controls.Add(_Button)
            UpdateButton()
        End Sub

        Public ReadOnly Property Calendar As DateEditMonthCalendar
            Get
                Return _Calendar
            End Get
        End Property

        Public Property FormatType As FormatTypeEnum
            Get
                Return _FormatType
            End Get
            Set(value As FormatTypeEnum)
                _FormatType = value
                ShowValue()
            End Set
        End Property

        Public Property VisibleButtons As DropDownControlButtonFlags
            Get
                Return _VisibleButtons
            End Get
            Set(value As DropDownControlButtonFlags)
                _VisibleButtons = value
                UpdateButton()
            End Set
        End Property

        Public Property ShowDropDownButton As Boolean
            Get
                Return _ShowDropDownButton
            End Get
            Set(value As Boolean)
                _ShowDropDownButton = value
                UpdateButton()
            End Set
        End Property

        ''' <summary>The date held, or DBNull.Value when empty.</summary>
        Public Property Value As Object
            Get
                Return _Value
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso String.IsNullOrEmpty(CStr(value))) Then
                    _Value = DBNull.Value
                ElseIf TypeOf value Is Date Then
                    _Value = value
                Else
                    _Value = Convert.ToDateTime(value, CultureInfo.CurrentCulture)
                End If
                ShowValue()
            End Set
        End Property

        Private ReadOnly Property DisplayFormat As String
            Get
                Select Case _FormatType
                    Case FormatTypeEnum.ShortTime : Return "t"
                    Case FormatTypeEnum.LongTime : Return "T"
                    Case FormatTypeEnum.Basic : Return "G"
                    Case FormatTypeEnum.MaskDateMDY : Return "MM/dd/yyyy"
                    Case Else : Return "d"
                End Select
            End Get
        End Property

        Private ReadOnly Property IsTimeFormat As Boolean
            Get
                Return _FormatType = FormatTypeEnum.ShortTime OrElse _FormatType = FormatTypeEnum.LongTime
            End Get
        End Property

        Private Sub ShowValue()
            If TypeOf _Value Is Date Then
                MyBase.Text = CDate(_Value).ToString(DisplayFormat, CultureInfo.CurrentCulture)
            Else
                MyBase.Text = String.Empty
            End If
        End Sub

        ''' <summary>Reads the typed text. Returns False when it is not a date; an empty text gives DBNull.</summary>
        Private Function ParseText(ByRef result As Object) As Boolean
            Dim cText As String = MyBase.Text.Trim()
            Dim dParsed As Date
            If cText.Length = 0 Then
                result = DBNull.Value
                Return True
            End If
            If _FormatType = FormatTypeEnum.MaskDateMDY Then
                If Not Date.TryParseExact(cText, New String() {"MM/dd/yyyy", "M/d/yyyy", "MM/dd/yy", "M/d/yy"}, CultureInfo.InvariantCulture, DateTimeStyles.None, dParsed) Then Return False
            ElseIf Not Date.TryParse(cText, CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault, dParsed) Then
                ' Digits only: day, month and year as typed, e.g. 150324 or 15032024.
                If Not Date.TryParseExact(cText, New String() {"ddMMyy", "ddMMyyyy", "HHmm", "HHmmss"}, CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault, dParsed) Then Return False
            End If
            If IsTimeFormat OrElse _FormatType = FormatTypeEnum.Basic Then
                ' A time typed alone keeps the date part of the value held.
                If dParsed.Date = Date.MinValue.Date Then
                    Dim dBase As Date = If(TypeOf _Value Is Date, CDate(_Value).Date, New Date(1900, 1, 1))
                    dParsed = dBase.Add(dParsed.TimeOfDay)
                End If
                If _FormatType = FormatTypeEnum.ShortTime Then dParsed = dParsed.AddSeconds(-dParsed.Second)
            End If
            result = dParsed
            Return True
        End Function

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            Dim oValue As Object = Nothing
            If ParseText(oValue) Then
                _Value = oValue
            End If
            ShowValue()
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnValidated(e As EventArgs)
            MyBase.OnValidated(e)
            RaiseEvent PostValidated(Me, New PostValidationEventArgs())
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If (e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down)) AndAlso _Button.Visible Then
                OpenDropDown()
                e.Handled = True
            ElseIf (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) AndAlso (_VisibleButtons And DropDownControlButtonFlags.UpDown) <> 0 AndAlso Not [ReadOnly] Then
                Dim oValue As Object = Nothing
                If ParseText(oValue) AndAlso TypeOf oValue Is Date Then
                    Dim nStep As Integer = If(e.KeyCode = Keys.Up, 1, -1)
                    If IsTimeFormat OrElse _FormatType = FormatTypeEnum.Basic Then
                        Value = CDate(oValue).AddMinutes(nStep)
                    Else
                        Value = CDate(oValue).AddDays(nStep)
                    End If
                    SelectAll()
                End If
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Private Sub UpdateButton()
            _Button.Visible = _ShowDropDownButton AndAlso (_VisibleButtons And DropDownControlButtonFlags.DropDown) <> 0
        End Sub

        Private Sub Button_MouseDown(sender As Object, e As MouseEventArgs)
            If Enabled AndAlso Not [ReadOnly] Then OpenDropDown()
        End Sub

        Private Sub OpenDropDown()
            Dim oValue As Object = Nothing
            If ParseText(oValue) AndAlso TypeOf oValue Is Date Then
                _Calendar.SelectedDate = CDate(oValue)
            End If
            ' Handlers may set the calendar's date before it shows.
            RaiseEvent DropDownOpening(Me, EventArgs.Empty)
            If _DropDown Is Nothing Then
                _DropDown = New ToolStripDropDown With {.Padding = Padding.Empty}
                _DropDown.Items.Add(New ToolStripControlHost(_Calendar) With {.Margin = Padding.Empty, .Padding = Padding.Empty})
            End If
            _DropDown.Show(Me, New Point(0, Height))
        End Sub

        Private Sub Calendar_DateSelected(sender As Object, e As DateRangeEventArgs)
            Dim dDate As Date = e.Start.Date
            If TypeOf _Value Is Date Then dDate = dDate.Add(CDate(_Value).TimeOfDay)
            Value = dDate
            If _DropDown IsNot Nothing Then _DropDown.Close()
            Focus()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowValue()
        End Sub

        ''' <summary>The drop-down arrow drawn inside the box.</summary>
        Private Class DropButton
            Inherits Control

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                ControlPaint.DrawComboButton(e.Graphics, ClientRectangle, If(Parent IsNot Nothing AndAlso Parent.Enabled, ButtonState.Normal, ButtonState.Inactive))
            End Sub
        End Class
    End Class

End Namespace
