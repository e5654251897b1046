Imports QuaneDex
Imports ET_SysCfg
Imports C1.Win.C1Command

<ToolboxBitmap(GetType(TabControl))> _
Partial Public Class ET_C_PageFrame
    Inherits C1.Win.C1Command.C1DockingTab

    ''' <summary>
    ''' Runs once disposal is signalled; the Finally block calls the base Dispose, passing the
    ''' current Disposing flag, only while IsDisposed is still False, so a pass after the control is
    ''' marked disposed does nothing more.
    ''' </summary>
    Private Sub ET_C_PageFrame_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Try
            If Me.Disposing Then
                If Not Me.TabPages Is Nothing Then
                End If
            End If
        Finally
            If Not Me.IsDisposed Then MyBase.Dispose(Me.Disposing)
        End Try
    End Sub

    Private Property l_initilized As Boolean = False

#Region "Eventos"
    ''' <summary>
    ''' Raised from the SelectedIndexChanged handler below, so subscribers get every page change
    ''' that the base control reports, including the one caused by the first-visibility selection.
    ''' </summary>
    Public Event E_PageChanged(ByVal sender As Object, ByVal e As EventArgs)
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Each DefaultValue must match the value set in New. Otherwise the designer either writes the
    ''' style into every form or resets it wrongly.
    ''' </summary>
    <System.ComponentModel.Browsable(True), System.ComponentModel.Localizable(True)> _
    <System.ComponentModel.DefaultValue(GetType(C1.Win.C1Command.TabStyleEnum), "Office2010")> _
    Public Shadows Property TabStyle() As TabStyleEnum
        Get
            Return MyBase.TabStyle
        End Get
        Set(ByVal value As TabStyleEnum)
            MyBase.TabStyle = value
        End Set
    End Property

    ''' <summary>
    ''' Like TabStyle, this property and the two after it add only designer attributes; get and set
    ''' forward straight to MyBase, so runtime behaviour is the base control's own.
    ''' </summary>
    <System.ComponentModel.Browsable(True), System.ComponentModel.Localizable(True)> _
    <System.ComponentModel.DefaultValue(GetType(C1.Win.C1Command.VisualStyle), "Office2010Silver")> _
   Public Shadows Property VisualStyle() As C1.Win.C1Command.VisualStyle
        Get
            Return MyBase.VisualStyle
        End Get
        Set(ByVal value As C1.Win.C1Command.VisualStyle)
            MyBase.VisualStyle = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.Localizable(True)> _
    <System.ComponentModel.DefaultValue(GetType(C1.Win.C1Command.VisualStyle), "Office2010Silver")> _
   Public Shadows Property VisualStyleBase() As C1.Win.C1Command.VisualStyle
        Get
            Return MyBase.VisualStyleBase
        End Get
        Set(ByVal value As C1.Win.C1Command.VisualStyle)
            MyBase.VisualStyleBase = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.Localizable(True)> _
   <System.ComponentModel.DefaultValue(GetType(System.Windows.Forms.BorderStyle), "None")> _
   Public Shadows Property BorderStyle() As System.Windows.Forms.BorderStyle
        Get
            Return MyBase.BorderStyle
        End Get
        Set(ByVal value As System.Windows.Forms.BorderStyle)
            MyBase.BorderStyle = value
        End Set
    End Property


#End Region

#Region "Metodos Usuario"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' These four assignments establish the values that the DefaultValue attributes declare;
        ' they go through the Shadows setters, which forward to MyBase.
        Me.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2010
        Me.VisualStyle = C1.Win.C1Command.VisualStyle.Office2010Silver
        Me.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2010Silver

        Dim P_F_Form As ET_F_BaseClass
        Dim AppUsrCfg As ET_SysCfg.ET_UsrCfg

        ' While New is running, no parent can have added this control yet, so FindForm returns
        ' Nothing and the default-config branch is taken; the form's colour is applied later in
        ' CreateHandle.
        If Not Me.DesignMode Then
            P_F_Form = CType(Me.FindForm, ET_F_BaseClass)
        Else
            P_F_Form = Nothing
        End If

        ' Without a hosting ET_F_BaseClass, a default ET_UsrCfg is used and BackColor keeps its
        ' inherited value.
        If Not (P_F_Form Is Nothing) Then
            AppUsrCfg = P_F_Form.P_UsrCgf
        Else
            AppUsrCfg = New ET_UsrCfg
        End If

        If Not (P_F_Form Is Nothing) Then Me.BackColor = P_F_Form.P_App.P_App_UsrCfg.P_ColorBCFrm
    End Sub

    Protected Overrides Sub CreateHandle()
        MyBase.CreateHandle()
        If Not Me.DesignMode Then
            ' TryCast yields Nothing for a form of another type or no form at all, and each ?.
            ' stops on a Nothing P_App; e.g. a plain Form host gives Nothing here, so BackColor is
            ' left as inherited.
            Dim AppUsrCfg As ET_UsrCfg = TryCast(Me.FindForm, ET_F_BaseClass)?.P_App?.P_App_UsrCfg
            If Not (AppUsrCfg Is Nothing) Then Me.BackColor = AppUsrCfg.P_ColorBCFrm
        End If

    End Sub

#End Region

#Region "Manejo de Controles"

    ''' <summary>
    ''' Passes on the base sender and arguments unchanged, so handlers see the tab control itself.
    ''' </summary>
    Private Sub ET_C_PageFrame_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.SelectedIndexChanged
        ' Forwards only; no filtering, so a selection made in code raises E_PageChanged just as a
        ' user click does.
        RaiseEvent E_PageChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Starts False and is only ever set to True in the code shown, so the page-0 selection in
    ''' VisibleChanged happens once per instance.
    ''' </summary>
    Private IsLoaded As Boolean
    ''' <summary>
    ''' Page 0 is selected only on the first visibility change. Later hide and show cycles keep the
    ''' page the user chose. When the index actually changes, this also raises E_PageChanged.
    ''' </summary>
    Private Sub ET_C_PageFrame_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged fires on hiding as well as showing, so whichever change comes first
        ' triggers the selection.
        If Not Me.IsLoaded Then
            Me.SelectedIndex = 0
            Me.IsLoaded = True
        End If
    End Sub

#End Region

End Class
