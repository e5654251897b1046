' Wraps a C1 date/time input (the child DateTimePicker) as a form control that keeps one current
' date value, checks user edits against past/future and day-range rules, and passes accepted
' values to the base control. M_InitializeControl reads the initial value from the base,
' normalizes it for P_FormatType, shows it and stores it as P_CurrentValue. Validating reads the
' picker, normalizes it, applies the rules, raises E_ControlValid so the form can veto, and then
' calls M_ControlValidOk. That method turns the value into a Date, TimeSpan or DateTime for the
' base. Each rejection resets the picker to P_CurrentValue through _EstableceFecha and cancels
' validation.
Imports System.ComponentModel
Imports System.Globalization

<ToolboxBitmap(GetType(System.Windows.Forms.DateTimePicker))> _
Partial Public Class ET_C_Date 'MetaAtributo de componente personalizable
    Inherits ET_C_BaseControl

#Region "Variables sin reflejo en Propiedades"

#End Region
#Region "Variables con reflejo en Propiedades"

    ''' <summary>
    ''' Both flags start True, so there is no past or future restriction until one is turned off;
    ''' only Validating reads them.
    ''' </summary>
    Private _AllowFutureDates As Boolean = True
    Private _AllowPastDates As Boolean = True
    ''' <summary>
    ''' When a day range is exceeded, True rejects outright with message 35 or 36. False shows
    ''' message 37 instead and rejects only if the user answers No.
    ''' </summary>
    Private _StrictDayRange As Boolean
    ''' <summary>
    ''' Set at the end of M_InitializeControl. Until then M_OkToSave never objects and
    ''' VisibleChanged does not redisplay the value.
    ''' </summary>
    Private _Initilized As Boolean
    ''' <summary>
    ''' Becomes True once the value has been pushed into the picker, either during initialization on
    ''' a Form parent or on the first VisibleChanged after it, so that redisplay happens at most
    ''' once.
    ''' </summary>
    Private _lMyFirstTime As Boolean
    Private _IgnoreUpdates As Boolean

    ''' <summary>
    ''' Counts of days; 0 switches the matching range check off.
    ''' </summary>
    Private _DayRangeForward As Integer
    Private _DayRangeBackward As Integer
#End Region

#Region "Tipos de Datos Auxiliares"
    Private _InitialValue As Date
    ''' <summary>
    ''' Last accepted value. Validating compares against it to skip unchanged input, and every
    ''' rejection restores the picker to it.
    ''' </summary>
    Private _CurrentValue As Date
    Private _DefaultValue As Date

    ''' <summary>
    ''' Drives how values are normalized in initialization, validation and M_ControlValidOk, and
    ''' whether an empty date is shown as a blank field.
    ''' </summary>
    Private _FormatType As C1.Win.C1Input.FormatTypeEnum = C1.Win.C1Input.FormatTypeEnum.ShortDate
#End Region

#Region "Propiedades"

    Public Property P_CurrentValue() As Date
        Get
            Return _CurrentValue
        End Get
        Set(ByVal value As Date)
            _CurrentValue = value
        End Set
    End Property

    Public Shadows Property P_DefaultValue() As Date
        Get
            Return _DefaultValue
        End Get
        Set(ByVal value As Date)
            _DefaultValue = value
        End Set
    End Property

    Public Property P_StrictDayRange() As Boolean
        Get
            Return _StrictDayRange
        End Get
        Set(ByVal value As Boolean)
            _StrictDayRange = value
        End Set
    End Property

    Public Property P_AllowPastDates() As Boolean
        Get
            Return _AllowPastDates
        End Get
        Set(ByVal value As Boolean)
            _AllowPastDates = value
        End Set
    End Property

    Public Property P_AllowFutureDates() As Boolean
        Get
            Return _AllowFutureDates
        End Get
        Set(ByVal value As Boolean)
            _AllowFutureDates = value
        End Set
    End Property

    Public Property P_DayRangeForward() As Integer
        Get
            Return _DayRangeForward
        End Get
        Set(ByVal value As Integer)
            _DayRangeForward = value
        End Set
    End Property

    Public Property P_DayRangeBackward() As Integer
        Get
            Return _DayRangeBackward
        End Get
        Set(ByVal value As Integer)
            _DayRangeBackward = value
        End Set
    End Property

    ''' <summary>
    ''' Copied to the base class's property only in M_InitializeControl; Validating also passes it
    ''' as the lNoRaiseUpdated flag.
    ''' </summary>
    Public Shadows Property P_IgnoreUpdates() As Boolean
        Get
            Return _IgnoreUpdates
        End Get
        Set(ByVal value As Boolean)
            _IgnoreUpdates = value
        End Set
    End Property

    ''' <summary>
    ''' Besides storing the format, the setter configures the picker: ShortDate shows only the
    ''' drop-down button, and every other format adds up/down buttons.
    ''' </summary>
    Public Property P_FormatType() As C1.Win.C1Input.FormatTypeEnum
        Get
            Return _FormatType
        End Get
        Set(ByVal value As C1.Win.C1Input.FormatTypeEnum)
            _FormatType = value
            DateTimePicker.FormatType = value
            If value = C1.Win.C1Input.FormatTypeEnum.ShortDate Then
                DateTimePicker.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
            Else
                DateTimePicker.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown Or C1.Win.C1Input.DropDownControlButtonFlags.DropDown
            End If
        End Set
    End Property
#End Region

#Region "Eventos publicos"

    Public Event E_ControlValid(ByVal dValue As Date)
    Public Event E_SetUp()
#End Region

    Private Sub ET_C_Date_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        DateTimePicker.BackColor = Me.BackColor
    End Sub

    Private Sub ET_C_Date_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ForeColorChanged
        DateTimePicker.ForeColor = Me.ForeColor
    End Sub

    ''' <summary>
    ''' Outside design mode, a default left at Nothing (the zero Date) is replaced by _EmptyDate;
    ''' the result is then mirrored into the base class. Called from Load and from
    ''' M_InitializeControl.
    ''' </summary>
    Private Sub SetDefaultValue()

        If Not DesignMode Then
            ' Establecer tipo de Propiedad
            If P_DefaultValue = Nothing OrElse P_DefaultValue.GetType IsNot GetType(DateTime) Then
                P_DefaultValue = _EmptyDate
            End If
        End If
        MyBase.P_DefaultValue = DirectCast(P_DefaultValue, DateTime)
    End Sub

    Private Sub ET_C_Date_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        SetDefaultValue()

        ' Raised after the default is settled so handlers can adjust properties; the time-only
        ' formats then hide the drop-down button.
        RaiseEvent E_SetUp()
        Dim lShowDropDownButton As Boolean
        lShowDropDownButton = True
        Select Case P_FormatType
            Case C1.Win.C1Input.FormatTypeEnum.ShortTime, C1.Win.C1Input.FormatTypeEnum.LongTime, C1.Win.C1Input.FormatTypeEnum.Basic
                lShowDropDownButton = False
        End Select

        DateTimePicker.ShowDropDownButton = lShowDropDownButton
    End Sub

    Private Sub ET_C_Date_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating

        Dim dNewDate As Date
        ' Today has no time part. ShortDate input is truncated the same way, so choosing today
        ' counts as neither past nor future.
        Dim dNow As Date = Today
        Dim iDayRange As Integer
        Dim tsDiffer As TimeSpan

        ' Time-only formats take the picker value as is, or _EmptyDate when there is none. Date
        ' formats treat empty text or a year before 1901 as empty, and ShortDate also drops the
        ' time.
        Select Case P_FormatType
            Case C1.Win.C1Input.FormatTypeEnum.ShortTime, C1.Win.C1Input.FormatTypeEnum.LongTime, C1.Win.C1Input.FormatTypeEnum.Basic
                If DateTimePicker.Value IsNot Nothing Then
                    dNewDate = CDate(DateTimePicker.Value)
                Else
                    dNewDate = _EmptyDate
                End If
            Case Else
                If String.IsNullOrEmpty(DateTimePicker.Value.ToString) OrElse CDate(DateTimePicker.Value).Year < 1901 Then
                    dNewDate = _EmptyDate
                Else
                    dNewDate = CDate(DateTimePicker.Value)
                    If P_FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate Then
                        dNewDate = New DateTime(dNewDate.Year, dNewDate.Month, dNewDate.Day)
                    End If
                End If
        End Select

        ' An unchanged value skips every check, and neither E_ControlValid nor the base
        ' notification happens.
        If Not P_CurrentValue.Equals(dNewDate) Then

            If Not P_AllowFutureDates Then
                If dNewDate > dNow Then
                    M_WinControlsMsg(33, "", "")
                    _EstableceFecha(P_CurrentValue)
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            If Not P_AllowPastDates Then
                If dNewDate < dNow Then
                    M_WinControlsMsg(34, "", "")
                    _EstableceFecha(P_CurrentValue)
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' Whole days from now back to the new date: positive for the past, negative for the
            ' future, and truncated toward zero. For example, Now = 10 Mar 15:00 and a date of 1
            ' Mar gives 9.6 days, so Days = 9, which exceeds a backward range of 7. Empty dates
            ' (year 1900 or earlier) keep 0, so neither range check fires for them.
            iDayRange = 0
            If dNewDate.Year > 1900 Then
                tsDiffer = Now.Subtract(dNewDate)
                iDayRange = tsDiffer.Days
            End If


            '##########################################################
            '## If control admits days in the past check on it
            '##########################################################
            If P_DayRangeBackward <> 0 Then
                If iDayRange > P_DayRangeBackward Then
                    If P_StrictDayRange Then
                        M_WinControlsMsg(35, iDayRange.ToString, "")
                        _EstableceFecha(P_CurrentValue)
                        e.Cancel = True
                        Exit Sub
                    Else
                        If M_WinControlsMsg(37, "", "") = Windows.Forms.DialogResult.No Then
                            _EstableceFecha(P_CurrentValue)
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                End If
            End If

            '##########################################################
            '## If control admits days in the future check on it
            '##########################################################
            If P_DayRangeForward <> 0 Then
                ' The day count is negated for future dates. For example, Now = 10 Mar 15:00 and a
                ' date of 30 Mar gives -19.4 days, so Days = -19, compared as 19 against
                ' P_DayRangeForward.
                If -iDayRange > P_DayRangeForward Then
                    If P_StrictDayRange Then
                        M_WinControlsMsg(36, (-iDayRange).ToString, "")
                        _EstableceFecha(P_CurrentValue)
                        e.Cancel = True
                        Exit Sub
                    Else
                        If M_WinControlsMsg(37, "", "") = Windows.Forms.DialogResult.No Then
                            _EstableceFecha(P_CurrentValue)
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                End If
            End If


            '##########################################################
            ' Default validation is ok.  So now raise the event so the
            ' form can validate its own way
            '##########################################################
            P_ValidOk = True
            ' P_ValidOk is set True just before the event, so a handler can set it False to veto.
            ' In that case the picker is restored and validation is cancelled.
            RaiseEvent E_ControlValid(dNewDate)


            If Not P_ValidOk Then
                _EstableceFecha(P_CurrentValue)

                e.Cancel = True
            Else
                ' Only this path records the new value and notifies the base.
                M_ControlValidOk(dNewDate, P_IgnoreUpdates)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Call order matters: the default must be fixed and the control registered before
    ''' M_GetMyInitialValue is read.
    ''' </summary>
    Public Overrides Sub M_InitializeControl()

        Dim dInitialValue As Date
        Dim store As Object

        SetDefaultValue()
        M_RegisterControl()


        ' These lines provide a default value for the Initial_Value Property.
        If P_InitialValue Is Nothing Then
            ' With no initial value configured, the string form of _EmptyDate is used.
            Me.P_InitialValue = _EmptyDate.ToString
        End If

        MyBase.P_IgnoreUpdates = P_IgnoreUpdates

        DateTimePicker.AcceptsTab = False ' Important for Grid Controls 
        DateTimePicker.MouseClickPassThrough = False

        ' ShortDate drops the time. The time formats build a 1 Jan 1900 DateTime from a TimeSpan,
        ' falling back to _EmptyDate's time when the stored value is not a TimeSpan; ShortTime and
        ' LongTime also drop the seconds.
        store = M_GetMyInitialValue()

        Select Case P_FormatType
            Case C1.Win.C1Input.FormatTypeEnum.ShortDate
                store = CDate(store).Date
            Case C1.Win.C1Input.FormatTypeEnum.ShortTime, C1.Win.C1Input.FormatTypeEnum.LongTime
                Dim tsaux As TimeSpan
                If Not store.GetType Is GetType(TimeSpan) Then
                    tsaux = New TimeSpan(_EmptyDate.Hour, _EmptyDate.Minute, 0)
                Else
                    tsaux = CType(store, TimeSpan)
                End If
                store = New DateTime(1900, 1, 1, tsaux.Hours, tsaux.Minutes, 0)
            Case C1.Win.C1Input.FormatTypeEnum.Basic
                Dim tsaux As TimeSpan
                If Not store.GetType Is GetType(TimeSpan) Then
                    tsaux = New TimeSpan(_EmptyDate.Hour, _EmptyDate.Minute, _EmptyDate.Second)
                Else
                    tsaux = CType(store, TimeSpan)
                End If
                store = New DateTime(1900, 1, 1, tsaux.Hours, tsaux.Minutes, tsaux.Seconds)
        End Select

        If String.IsNullOrEmpty(store.ToString) Then
            store = _EmptyDate
        End If
        dInitialValue = CDate(store)

        ' The picker is filled here only when the control sits directly on a Form; otherwise the
        ' first VisibleChanged after initialization fills it.
        If TypeOf Parent Is System.Windows.Forms.Form Then
            _lMyFirstTime = True
            _EstableceFecha(dInitialValue)
        End If

        _Initilized = True

        P_CurrentValue = dInitialValue

    End Sub

    ''' <summary>
    ''' Returns P_NoSaveIfEmptyCaption when P_NoSaveIfEmpty is on and the current value is not later
    ''' than _EmptyDate; an empty string means saving may proceed.
    ''' </summary>
    Public Overrides Function M_OkToSave() As String
        If _Initilized Then
            If P_NoSaveIfEmpty Then
                If String.IsNullOrEmpty(P_CurrentValue.ToString) OrElse Not P_CurrentValue > _EmptyDate Then
                    Return P_NoSaveIfEmptyCaption
                End If
            End If
        End If
        Return String.Empty
    End Function

    Public Function M_GetValue() As Date
        Return P_CurrentValue
    End Function

    ''' <summary>
    ''' Goes through M_SetValue with lNoRaiseUpdated False, so the base is notified of the blank
    ''' value; the return value is always empty.
    ''' </summary>
    Public Function M_CleanValue() As String
        ' This routine blanks out the calendar control.
        M_SetValue(_EmptyDate, False)
        Return (String.Empty)
    End Function

    ''' <summary>
    ''' The picker is enabled while its value is assigned, then set back to P_Enabled. Date formats
    ''' show DBNull for values at or before _EmptyDate, so the field looks blank; time formats
    ''' always show the value.
    ''' </summary>
    Private Sub _EstableceFecha(ByVal dValue As Date)
        Dim lustore As Object
        DateTimePicker.Enabled = True
        lustore = dValue
        If P_FormatType <> C1.Win.C1Input.FormatTypeEnum.ShortTime AndAlso P_FormatType <> C1.Win.C1Input.FormatTypeEnum.LongTime AndAlso P_FormatType <> C1.Win.C1Input.FormatTypeEnum.Basic Then
            If String.IsNullOrEmpty(dValue.ToString) OrElse dValue <= _EmptyDate Then
                lustore = DBNull.Value
            End If
        End If
        DateTimePicker.Value = lustore
        DateTimePicker.Enabled = P_Enabled
    End Sub

    ''' <summary>
    ''' A value set in code bypasses the range rules and E_ControlValid, but it still updates
    ''' P_CurrentValue and the base.
    ''' </summary>
    Public Sub M_SetValue(ByVal dDate As Date, Optional ByVal lNoRaiseUpdated As Boolean = False)
        M_ControlValidOk(dDate, lNoRaiseUpdated)
        _EstableceFecha(dDate)
    End Sub

    ''' <summary>
    ''' Control validado correctamente. Se recupera el formato apropiado
    '''  y se pasa al formulario para los cambios correspodientes
    ''' </summary>
    ''' <param name="dValue"></param>
    ''' <param name="lNoRaiseUpdated"></param>
    ''' <remarks></remarks>
    Private Sub M_ControlValidOk(ByVal dValue As Date, Optional ByVal lNoRaiseUpdated As Boolean = False)
        ' ShortDate sends the date only, and ShortTime/LongTime send a TimeSpan without seconds
        ' (14:35:50 becomes 14:35:00). Basic keeps the seconds, and other formats send the full
        ' DateTime. P_CurrentValue always keeps the unconverted dValue.
        Dim JimmyDateArr As Object = _EmptyDate
        Select Case P_FormatType
            Case C1.Win.C1Input.FormatTypeEnum.ShortDate
                JimmyDateArr = dValue.Date
            Case C1.Win.C1Input.FormatTypeEnum.ShortTime, C1.Win.C1Input.FormatTypeEnum.LongTime
                JimmyDateArr = New TimeSpan(dValue.Hour, dValue.Minute, 0)
            Case C1.Win.C1Input.FormatTypeEnum.Basic
                JimmyDateArr = New TimeSpan(dValue.Hour, dValue.Minute, dValue.Second)
            Case Else
                JimmyDateArr = dValue
        End Select

        P_CurrentValue = dValue
        MyBase.M_ControlValidOk(JimmyDateArr, 0, 0, lNoRaiseUpdated)
    End Sub

    Private Sub DateTimePicker_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker.DropDownOpening
        ' When the value is empty, the calendar opens on today instead of on _EmptyDate.
        If P_CurrentValue = _EmptyDate Then
            DateTimePicker.Calendar.SelectedDate = Today
        End If
    End Sub

    Private Sub DateTimePicker_PostValidated(ByVal sender As Object, ByVal e As C1.Win.C1Input.PostValidationEventArgs) Handles DateTimePicker.PostValidated

    End Sub

    ''' <summary>
    ''' Runs the one-time redisplay for controls not filled during initialization, because their
    ''' parent was not a Form.
    ''' </summary>
    Private Sub ET_C_Date_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not DesignMode Then
            If _Initilized Then
                If Not _lMyFirstTime Then
                    _lMyFirstTime = True
                    _EstableceFecha(P_CurrentValue)
                End If
            End If
        End If
    End Sub

End Class
