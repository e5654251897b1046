' A GroupBox that creates one ET_C_RadioButton for each entry of P_Text and maps the checked
' button to a 1-based Short value, where 0 means nothing is selected. M_ActualizaControls matches
' the child buttons to the text array, re-checks the button for P_CurrentValue, and lays the
' buttons out through M_ActualizaPosicion. When a child becomes checked it calls
' ET_C_Rdo_Validating. That method raises E_ControlValid so a handler can reject the choice by
' clearing P_ValidOk, then passes an accepted number to ET_C_Funciones.M_ControlValidOk or
' restores the previous choice. _Initialize is raised around the control's own check changes so
' they skip validation.
Option Explicit On

Imports System.ComponentModel
Imports QuaneDex



<System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.RadioButton))> _
Public Class ET_C_Rdo
    Inherits System.Windows.Forms.GroupBox

    Friend _SetCaption As Boolean
    Friend _IgnoreUpdates As Boolean
    ''' <summary>
    ''' Set to True just before E_ControlValid is raised; a handler sets it to False to reject the
    ''' newly checked option.
    ''' </summary>
    Friend _ValidOk As Boolean
    ''' <summary>
    ''' While True, ET_C_Rdo_Validating does nothing, so check changes made during a rebuild or
    ''' rollback are not validated.
    ''' </summary>
    Friend _Initialize As Boolean
    ''' <summary>
    ''' Filled by M_InitializeControl from FindForm; ActualizaColores reads its user colours.
    ''' </summary>
    Friend P_ParentForm As QuaneDex.ET_F_BaseClass

    ''' <summary>
    ''' The length of this array sets how many buttons M_ActualizaControls keeps.
    ''' </summary>
    Private _Text As String() = {"Opcion1", "Opcion2"}
    ''' <summary>
    ''' A 1-based index into the buttons in Controls order; 0 or less means no option is selected.
    ''' </summary>
    Friend _CurrentValue As Short = 1
    Private _DefaultValue As Short = 1
    Private _SecurityId As Integer = 0
    Friend _IgnoreValidation As Boolean = False
    <Browsable(True), Localizable(True), DefaultValue(GetType(String), "")> Public Property P_NoSaveIfEmptyCaption As String
    Private _Enabled As Boolean = True
    Private _Direction As Orientation = Orientation.Vertical
    Private _DBField As String = ""
    Private _DBTable As String = ""
    Private _DBId As Integer = 0
    ''' <summary>
    ''' True only while M_SetValue runs with lNoRaiseUpdated set; validation forwards it to
    ''' M_ControlValidOk.
    ''' </summary>
    Private NoRaiseUpdated As Boolean = False

    ')))))) Control Properties and Events

#Region "Control propiedades"


    <Browsable(True), Localizable(True)> _
    Public Property P_Text As String()
        Get
            Return _Text
        End Get

        Set(ByVal value As String())
            _Text = value
            ' Changing the captions rebuilds the buttons and restores the selection.
            M_ActualizaControls()
        End Set

    End Property

    ''' <summary>
    ''' Read-only to callers; it changes through M_SetValue or P_DefaultValue.
    ''' </summary>
    <Browsable(True), Localizable(True), DefaultValue(GetType(Short), "1")> _
    Public ReadOnly Property P_CurrentValue As Short
        Get
            Return _CurrentValue
        End Get

    End Property

    <Browsable(True), Localizable(True), DefaultValue(GetType(Short), "1")> _
    Public Property P_DefaultValue As Short
        Get
            Return _DefaultValue
        End Get
        Set(ByVal value As Short)
            _DefaultValue = value
            ' Setting the default also overwrites the current value.
            _CurrentValue = value
            ' At run time no button is checked here; the new value appears at the next
            ' M_ActualizaControls, for example when the handle is created.
            If Me.DesignMode Then
                M_ActualizaControls()
            End If
        End Set
    End Property

    <Browsable(True), Localizable(True), DefaultValue(GetType(Integer), "0")> _
    Public Property P_SecurityId As Integer
        Get
            Return _SecurityId
        End Get

        Set(ByVal value As Integer)
            _SecurityId = value
        End Set
    End Property

    <Browsable(True), Localizable(True), DefaultValue(GetType(Boolean), "False")> _
    Public Property P_SetCaption As Boolean
        Get
            Return _SetCaption
        End Get

        Set(ByVal value As Boolean)
            _SetCaption = value
        End Set
    End Property

    <Browsable(True), Localizable(True), DefaultValue(GetType(Boolean), "False")> _
    Public Property P_IgnoreUpdates As Boolean
        Get
            Return _IgnoreUpdates
        End Get

        Set(ByVal value As Boolean)
            _IgnoreUpdates = value
        End Set
    End Property

    <Browsable(True), Localizable(True), DefaultValue(GetType(Boolean), "False")> _
    Public Property P_IgnoreValidation As Boolean
        Get
            Return _IgnoreValidation
        End Get

        Set(ByVal value As Boolean)
            _IgnoreValidation = value
        End Set
    End Property

    <Browsable(True), Localizable(True), DefaultValue(GetType(Boolean), "False")> _
    Public Property P_ValidOk As Boolean
        Get
            Return _ValidOk
        End Get

        Set(ByVal value As Boolean)
            _ValidOk = value
        End Set
    End Property


    ''' <summary>
    ''' Passed to ET_C_Funciones._OkToSave by M_OkToSave together with P_NoSaveIfEmptyCaption.
    ''' </summary>
    <Browsable(True), Localizable(True), DefaultValue(GetType(Boolean), "False")> _
     Public Property P_NoSaveIfEmpty As Boolean


    ''' <summary>
    ''' Indica si está habilitado o no el control.
    ''' </summary>
    <Browsable(True), _
    Localizable(True), _
    DefaultValue(GetType(Boolean), "True"), _
    ComponentModel.Description("Indica si está habilitado o no el control."), _
    ComponentModel.Category("ZALBETRO")> _
    Public Property P_Enabled As Boolean

        Get
            Return _Enabled
        End Get

        Set(ByVal value As Boolean)
            _Enabled = value
            ' Enables or disables each child button and recolours it, separately from the
            ' inherited Enabled property.
            Me.ActualizaColores()
        End Set
    End Property

    <Browsable(True), Localizable(True), DefaultValue(GetType(Orientation), "Vertical")> _
    Public Property P_Direction As Orientation
        Get
            Return _Direction
        End Get
        Set(ByVal value As Orientation)
            _Direction = value
            M_ActualizaPosicion()
        End Set
    End Property

    <Browsable(True), Localizable(True), DefaultValue(GetType(String), "")> _
    Public Property P_DbField As String
        Get
            Return _DBField
        End Get
        Set(ByVal value As String)
            _DBField = value
        End Set
    End Property

    <Browsable(True), Localizable(True), DefaultValue(GetType(String), "")> _
    Public Property P_DbTable As String
        Get
            Return _DBTable
        End Get
        Set(ByVal value As String)
            _DBTable = value
        End Set
    End Property

    <Browsable(True), Localizable(True), DefaultValue(GetType(Integer), "0")> _
    Public Property P_DBId As Integer
        Get
            Return _DBId
        End Get
        Set(ByVal value As Integer)
            _DBId = value
        End Set
    End Property

    ' Control Events

    Public Event E_ControlValid(ByVal nValue As Short)
    ''' <summary>
    ''' Raised only through the public helper methods below.
    ''' </summary>
    Public Event E_SetUp()
    Public Event E_InitialValueStart()
    Public Event E_InitialValueEnd()
    Public Event E_ControlChange(ByVal nValue As Short)

#End Region

    ' Control Methods

#Region "Control Methods"

    ''' <summary>
    ''' Selects option nValue (1-based) and goes through validation when the check state changes;
    ''' for example, nValue 2 checks the second button. nValue must not exceed the number of
    ''' buttons.
    ''' </summary>
    Public Sub M_SetValue(ByVal nValue As Short, Optional ByVal lNoRaiseUpdated As Boolean = False)
        Dim lisctrls As List(Of ET_C_RadioButton)

        Me._CurrentValue = nValue

        ' The flag is held only for this call, so M_ControlValidOk sees the caller's choice
        ' through the CheckedChanged handler.
        NoRaiseUpdated = lNoRaiseUpdated
        If nValue > 0 Then
            lisctrls = _GetLisControls()
            ' If the button is already checked, CheckedChanged does not fire and no validation
            ' runs.
            lisctrls(nValue - 1).Checked = True
        Else
            ' A value of 0 or less clears every option; this loop expects every child to be an
            ' ET_C_RadioButton.
            For Each rbo As ET_C_RadioButton In Me.Controls
                rbo.Checked = False
            Next

        End If
        NoRaiseUpdated = False
    End Sub


    ''' <summary>
    ''' VB lets only the declaring class raise its events, so these public wrappers let outside code
    ''' raise them.
    ''' </summary>
    Public Sub _ControlChange(ByVal nValue As Short)
        RaiseEvent E_ControlChange(nValue)
    End Sub

    Public Sub _InitialValueStart()
        RaiseEvent E_InitialValueStart()
    End Sub

    Public Sub _InitialValueEnd()
        RaiseEvent E_InitialValueEnd()
    End Sub

#End Region

#Region "Control Internal LOgic"

    ''' <summary>
    ''' Stacks the buttons from (5,5), or from y 18 when the group shows a caption so the title is
    ''' cleared. Without a caption, the group font is reduced to 1.5 points so the empty title takes
    ''' almost no height.
    ''' </summary>
    Public Sub M_ActualizaPosicion()
        Dim P As Point
        Dim f As Font
        If Me.Controls.Count > 0 Then
            P = New Point(5, 5)
            f = New Font("Verdana", 8)
            If Me.Text.Length > 0 Then
                P.Y = 18
                Me.Font = f
            Else
                Me.Font = New Font("Arial Narrow", 1.5)
            End If
            For Each ctl As Control In _GetLisControls()
                If ctl.GetType Is GetType(ET_C_RadioButton) Then
                    ctl.Location() = P
                    ctl.Font = f
                    ' Mono keeps an AutoSize button at its default width, so it takes its preferred size here.
                    If ctl.AutoSize Then ctl.Size = ctl.PreferredSize
                    If Me._Direction = Orientation.Vertical Then
                        ' Vertical layout steps by button height plus the group's horizontal
                        ' margin. With the default 3-pixel margins, a 17-pixel button at y 18 puts
                        ' the next one at 18+17+6=41.
                        P.Y += (ctl.Height + Me.Margin.Horizontal)
                    Else
                        P.X += (ctl.Width + Me.Margin.Vertical)
                    End If

                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Matches the child buttons to P_Text: it removes extras, reuses existing buttons in order by
    ''' changing only their text, creates the missing ones, then restores the selection and layout.
    ''' </summary>
    Public Sub M_ActualizaControls()
        Dim lRdbtn As ET_C_RadioButton
        Dim lNew As Boolean
        Dim iA, iDesde, iHasta As Integer
        Dim lisctrls As List(Of ET_C_RadioButton)

        lisctrls = _GetLisControls()

        ' Removes surplus buttons from the end backwards; with 5 buttons and 3 texts, indices 4
        ' and 3 are removed.
        If lisctrls.Count > Me._Text.Length Then
            iDesde = lisctrls.Count - 1
            iHasta = Me._Text.Length
            For iA = iDesde To iHasta Step -1
                Me.Controls.Remove(lisctrls(iA))
            Next
        End If

        For iA = 0 To Me._Text.Length - 1

            If lisctrls.Count > iA Then
                lRdbtn = lisctrls(iA)
                lNew = False
            Else
                lRdbtn = New ET_C_RadioButton()
                ' Uses the child count before adding, so buttons come out as rdo_0, rdo_1 and so
                ' on when they are the only children.
                lRdbtn.Name = "rdo_" + Me.Controls.Count.ToString
                lRdbtn.AutoSize = True
                lNew = True
            End If
            With lRdbtn
                .Text = Me._Text(iA)
            End With

            If lNew Then
                Me.Controls.Add(lRdbtn)
                lisctrls.Add(lRdbtn)
            End If

        Next

        ' Restoring the selection must not trigger validation or M_ControlValidOk.
        _Initialize = True
        ' A value outside 1 to the child count clears every option.
        If Me.P_CurrentValue > 0 AndAlso Me.P_CurrentValue <= Me.Controls.Count Then
            lisctrls(Me.P_CurrentValue - 1).Checked = True
        Else
            For Each rbo As ET_C_RadioButton In Me.Controls
                rbo.Checked = False
            Next
        End If
        _Initialize = False

        Me.M_ActualizaPosicion()

    End Sub

    ''' Vuelve a la primera opción, registra el control y carga el valor inicial del campo.
    ''' Set Initial Value
    ''' -------------------------------------------------------------------------------------
    ''' 
    Public Sub M_InitializeControl()

        ' Also sets the current value, because the P_DefaultValue setter writes both.
        Me.P_DefaultValue = 1

        ' Must come before registration and loading, and gives ActualizaColores the form's
        ' colours.
        Me.P_ParentForm = Me.FindForm

        ET_C_Funciones.M_RegisterControl(Me, Me.P_ParentForm)
        ET_C_Funciones.M_GetMyInitialValue(Me)
    End Sub

#End Region

#Region "Control internal event handling"

    ' Creation
    Private Sub ET_C_Rdo_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated

        ' Builds the buttons once the handle exists, so the P_Text and P_DefaultValue values set
        ' in the designer take effect.
        Me.M_ActualizaControls()
        If Not Me.DesignMode Then
        End If
    End Sub

    ' Positions
    Private Sub ET_C_Rdo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged

        ' A caption appearing or disappearing moves the first button between y 5 and y 18.
        Me.M_ActualizaPosicion()

    End Sub

    ' Obtenemos la lista de controles ya conociendo su tipo
    Private Function _GetLisControls() As List(Of ET_C_RadioButton)
        ' Uses an exact type match, so subclasses of ET_C_RadioButton are left out; the Controls
        ' order defines the 1-based numbering.
        Dim lis As New List(Of ET_C_RadioButton)
        For Each ctl As Control In Me.Controls
            If ctl.GetType Is GetType(ET_C_RadioButton) Then
                lis.Add(ctl)
            End If
        Next
        Return lis
    End Function

    ''' <summary>
    ''' Finds the first checked button and takes its 1-based position, or 0 if none is checked, then
    ''' offers it to E_ControlValid handlers.
    ''' </summary>
    Public Sub ET_C_Rdo_Validating()
        Dim iA As Integer
        Dim iNumero As Integer
        Dim ctrls As List(Of ET_C_RadioButton)

        ' Skipped in the designer, when P_IgnoreValidation is set, and during the control's own
        ' check changes.
        If Not Me.DesignMode AndAlso Not _IgnoreValidation AndAlso Not _Initialize Then

            ctrls = _GetLisControls()

            For iA = 0 To ctrls.Count - 1
                If ctrls(iA).Checked Then
                    iNumero = iA + 1
                    Exit For
                End If
            Next

            'verificar si el valor introducido en el control es correcto
            Me.P_ValidOk = True
            ' detectar evento si el valor es correcto 
            RaiseEvent E_ControlValid(iNumero)

            If Me.P_ValidOk Then
                ' An accepted number goes to ET_C_Funciones with the NoRaiseUpdated flag set by
                ' M_SetValue.
                ET_C_Funciones.M_ControlValidOk(Me, iNumero, NoRaiseUpdated)
            Else
                ' A rejected choice re-checks the option at P_CurrentValue, or clears every option
                ' when none was selected. _Initialize stops that re-check from validating again.
                _Initialize = True
                If Me.P_CurrentValue > 0 Then
                    ctrls(Me.P_CurrentValue - 1).Checked = True
                Else
                    For Each rbo As ET_C_RadioButton In ctrls
                        rbo.Checked = False
                    Next
                End If
                _Initialize = False

            End If
        End If
    End Sub

    Public Function M_OkToSave() As String
        ' Returns whatever string ET_C_Funciones._OkToSave builds from the no-save flag, the
        ' current value and the caption.
        Return ET_C_Funciones._OkToSave(Me.P_NoSaveIfEmpty, Me.P_CurrentValue, Me.P_NoSaveIfEmptyCaption)
    End Function

    ''' <summary>
    ''' Returns the caption of the selected option; for example, P_Text {"Si","No"} with value 2
    ''' gives "No". When nothing is selected it returns an empty string.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim lOption As String = String.Empty
        Dim lctrls As List(Of ET_C_RadioButton)
        If Me.P_CurrentValue > 0 Then
            lctrls = Me._GetLisControls
            lOption = lctrls(Me.P_CurrentValue - 1).Text.ToString
        End If

        Return lOption
    End Function

    Private Sub ActualizaColores()
        Dim lUsrCfg As ET_SysCfg.ET_UsrCfg
        ' Before M_InitializeControl has set the parent form, colours come from a new default
        ' ET_UsrCfg.
        If Me.P_ParentForm IsNot Nothing Then
            lUsrCfg = Me.P_ParentForm.P_UsrCgf
        Else
            lUsrCfg = New ET_SysCfg.ET_UsrCfg()
        End If
        For Each ET_rbo As Control In Me._GetLisControls()
            If ET_rbo.GetType Is GetType(ET_C_RadioButton) Then
                ET_rbo.Enabled = Me.P_Enabled
                If Me.P_Enabled Then
                    ET_rbo.ForeColor = lUsrCfg.P_ColorFCLbl
                Else
                    ET_rbo.ForeColor = lUsrCfg.P_ColorFCDis
                End If
            End If

        Next
    End Sub

#End Region

End Class
