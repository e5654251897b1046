' Runs a search screen whose host code builds the query and decides each action through events.
' The results appear in a separate results form. A search clears P_SQL and raises E_GetSQL so a
' handler can fill it. Only non-empty SQL leads to a new results form, which shares this form's
' P_App, P_Data and MDI parent; E_ConfigureGrid is raised before it is shown and E_AfterResultShow
' after. Open, new, delete, print and cancel each set a flag to True, raise an event whose handler
' may clear it, and continue only if it is still True. Grid and toolbar notifications are
' re-raised unchanged.
Imports System.ComponentModel
Imports TormeLio

Public Class ET_F_MultiSearch
    Inherits QuaneDex.ET_F_BaseClass

    '------------------------------------------------------- M_SearchOkToDelete ---------------------------------------------------------
    '
    '   Descripcion: Funcion virtual heredades a traves de la cual podemos validar si existe alguna razon para que no se pueda realizar
    '                el delete del registro cuyo Id es pasado como parametro.
    '
    '--------------------------------------------------------------------------------------------------------------------------------------
    Public Function M_SearchOkToDelete(ByVal nId As Integer) As Boolean


        ' Returns True for any Id, because nId is never examined.
        Return (True)

    End Function


    '-------------------------------------------------------------- Properties ----------------------------------------------------------
    Public Property P_ConfirmDelete() As Boolean
        Get
            ' When False, M_Delete skips both confirmation messages and deletes straight away. It
            ' defaults to True through _ConfirmDelete.
            P_ConfirmDelete = _ConfirmDelete
        End Get
        Set(ByVal value As Boolean)
            _ConfirmDelete = value
        End Set
    End Property
    ''' <summary>
    ''' M_Delete resets this to True before raising E_OkToDelete, so a handler vetoes the delete by
    ''' setting it to False.
    ''' </summary>
    Public Property P_OkToDelete() As Boolean
        Get
            P_OkToDelete = _OkToDelete
        End Get
        Set(ByVal value As Boolean)
            _OkToDelete = value
        End Set
    End Property
    ''' <summary>
    ''' M_Open resets this to True before raising E_OkToOpen, and a handler vetoes by setting it
    ''' False.
    ''' </summary>
    Public Property P_OkToOpen() As Boolean
        Get
            P_OkToOpen = _OkToOpen
        End Get
        Set(ByVal value As Boolean)
            _OkToOpen = value
        End Set
    End Property
    ''' <summary>
    ''' M_New resets this to True before raising E_OkToNew, and a handler vetoes by setting it
    ''' False.
    ''' </summary>
    Public Property P_OkToNew() As Boolean
        Get
            P_OkToNew = _OkToNew
        End Get
        Set(ByVal value As Boolean)
            _OkToNew = value
        End Set
    End Property
    Public Property P_EnabledNew() As Boolean
        Get
            P_EnabledNew = _New
        End Get
        Set(ByVal value As Boolean)
            _New = value
        End Set
    End Property
    Public Property P_EnabledOpen() As Boolean
        Get
            P_EnabledOpen = _Open
        End Get
        Set(ByVal value As Boolean)
            _Open = value
        End Set
    End Property
    Public Property P_EnabledDelete() As Boolean
        Get
            P_EnabledDelete = _Delete
        End Get
        Set(ByVal value As Boolean)
            _Delete = value
        End Set
    End Property
    ''' <summary>
    ''' M_Open and M_New pass this form name, together with P_AssemblyName, to P_App.M_App_DoForm.
    ''' </summary>
    Public Property P_EditForm() As String
        Get
            P_EditForm = _EditForm
        End Get
        Set(ByVal value As String)
            _EditForm = value
        End Set
    End Property
    ''' <summary>
    ''' A search clears this before E_GetSQL; if it is still empty afterwards, no results form is
    ''' created.
    ''' </summary>
    Public Property P_SQL() As String
        Get
            P_SQL = _SQL
        End Get
        Set(ByVal value As String)
            _SQL = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the most recent results form, which may already be closed; M_Delete checks IsDisposed
    ''' before using it.
    ''' </summary>
    Public Property P_ResultForm() As ET_F_MultiSearchResults
        Get
            P_ResultForm = _ResultForm
        End Get
        Set(ByVal value As ET_F_MultiSearchResults)
            _ResultForm = value
        End Set
    End Property
    Public Property P_AssemblyName() As String
        Get
            P_AssemblyName = _AssemblyName
        End Get
        Set(ByVal value As String)
            _AssemblyName = value
        End Set
    End Property
    <Description("Deprecado! Usar P_GrdFields"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public Property P_GrdHeaders() As String()
        Get
            Return _GrdHeaders
        End Get
        Set(ByVal value As String())
            ' The notice appears only in the designer and only for a non-empty array, but the
            ' value is stored in every case.
            If Me.DesignMode = True AndAlso value IsNot Nothing AndAlso value.Length > 0 Then
                MessageBox.Show("Propiedad P_GrdHeaders deprecada. Use la propiedad P_GrdFields", "QuaneDex", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            _GrdHeaders = value
        End Set
    End Property

    <Description("Deprecado! Usar P_GrdFields"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), System.Obsolete("Usar P_GrdFields")> _
    Public Property P_GrdColumnStyles() As String()
        Get
            Return _GrdColumnStyles
        End Get
        Set(ByVal value As String())
            _GrdColumnStyles = value
        End Set
    End Property

    <Description("Deprecado! Usar P_GrdFields"), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), System.Obsolete("Usar P_GrdFields")> _
    Public Property P_GrdColumnWidths() As Integer()
        Get
            Return _GrdColumnWidths
        End Get
        Set(ByVal value As Integer())
            _GrdColumnWidths = value
        End Set
    End Property

#Region "Grid Properties"

    ''' <summary>
    ''' Starts as an empty list, not Nothing, so callers can add fields without creating it first.
    ''' </summary>
    <Description("Lista columnas a mostrar."), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public Property P_GrdFields() As List(Of ET_C_Grid.GrdField)
        Get
            Return _GrdFields
        End Get
        Set(ByVal value As List(Of ET_C_Grid.GrdField))
            _GrdFields = value
        End Set
    End Property
#End Region

#Region "Combos Properties"
  
    ''' <summary>
    ''' Both combo helpers are created with the form and exposed read-only, so callers configure the
    ''' returned instance rather than replace it.
    ''' </summary>
    Public ReadOnly Property P_CboNumberTable() As CboNumberTable
        Get
            Return oCboNumberTable
        End Get
    End Property
    Public ReadOnly Property P_CboTextTable() As CboTextTable
        Get
            Return oCboTextTable
        End Get
    End Property
#End Region

#Region "Events Declarations"

    ''' <summary>
    ''' A handler of E_GetSQL is expected to assign P_SQL; without one, a search shows nothing.
    ''' </summary>
    Public Event E_GetSQL()
    Public Event E_Delete(ByVal nId As Integer)
    Public Event E_OkToDelete(ByVal nId As Integer)
    Public Event E_OkToOpen(ByVal nId As Integer)
    Public Event E_OkToNew()
    Public Event E_ConfigureGrid(ByVal oForm As Object)
    ''' <summary>
    ''' Because P_ResultForm is passed to this ByRef parameter, a handler that assigns another form
    ''' also updates P_ResultForm through VB's copy-back of property arguments.
    ''' </summary>
    Public Event E_AfterResultShow(ByRef oForm As ET_F_MultiSearchResults)
    Public Event E_PrintResults(ByVal nId As Integer, ByVal cIdList As String)
    Public Event E_Cancel()
    Public Event E_GridBeforeReset()
    Public Event E_GridAfterReset()
    Public Event E_GridRowColChange()
    Public Event E_GridAfterSort()
    Public Event E_ToolStripButtonClick(ByVal oButton As ToolStripButton, ByVal oMultiSearchResult As ET_F_MultiSearchResults)

#End Region

#Region "Data Members"

    Private _SQL As String
    Private _GrdHeaders() As String
    Private _GrdColumnStyles() As String
    Private _EditForm As String
    Private _AssemblyName As String
    Private _GrdFields As List(Of ET_C_Grid.GrdField) = New List(Of ET_C_Grid.GrdField)
    ''' <summary>
    ''' Along with _Open and _Delete, this defaults to True.
    ''' </summary>
    Private _New As Boolean = True
    Private _Open As Boolean = True
    Private _Delete As Boolean = True
    Private _GrdColumnWidths() As Integer
    Private _OkToDelete As Boolean
    Private _OkToOpen As Boolean
    Private _OkToNew As Boolean
    Private _ResultForm As ET_F_MultiSearchResults
    Private _ConfirmDelete As Boolean = True
    Private oCboNumberTable As New CboNumberTable
    Private oCboTextTable As New CboTextTable

#End Region


  Private Sub bt_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Search.Click

    ' Cleared first, so SQL from an earlier search is not reused when no handler sets it this
    ' time.
    P_SQL = String.Empty

    RaiseEvent E_GetSQL()

    If String.IsNullOrEmpty(P_SQL) = False Then
      ' Every search creates a new result form and replaces the stored reference; M_Delete
      ' falls back to it when the delete does not come from an active result form of this search.
      P_ResultForm = New ET_F_MultiSearchResults
      P_ResultForm.P_App = Me.P_App
      P_ResultForm.P_Data = Me.P_Data

      P_ResultForm.MdiParent = Me.MdiParent
      ' Records this search form as the owner, which M_Delete compares against to tell whether the
      ' active results form belongs here.
      P_ResultForm.P_ParentForm = CType(Me, Form)

      ' The grid is configured before Show, while the form is not yet visible.
      RaiseEvent E_ConfigureGrid(P_ResultForm)

      P_ResultForm.Show()

      RaiseEvent E_AfterResultShow(P_ResultForm)

    End If

  End Sub

  Private Sub bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Cancel.Click

    ' A handler of E_Cancel can set P_OkToClose to False to keep the form open.
    P_OkToClose = True
    RaiseEvent E_Cancel()


    If P_OkToClose = True Then
      Me.Close()
    End If
  End Sub

  ''' <summary>
  ''' For a control named X, looks up a check box named chk_X on this form and ticks it when the
  ''' value counts as filled. Formats 4 and 5 are read as numbers through CDbl and count when
  ''' non-zero. Int32, Int16 and SByte count when non-zero, and a DateTime counts when its year is
  ''' after 1900. Anything else counts when its text is non-empty. For example, a date in 1900 gives
  ''' 0 and 1901-01-01 gives 1.
  ''' </summary>
  Public Overrides Sub M_ControlChange(ByVal oControl As System.Windows.Forms.Control, ByVal oValue As Object, Optional ByVal nFormat As Short = 0)

    Dim oChk As ET_C_CheckBox = Nothing
    Try
      ' When no control has that name, the lookup yields Nothing. A control of another type makes
      ' the cast throw, and the Catch leaves oChk as Nothing, so either case skips the check box.
      oChk = CType(Me.Controls("chk_" & oControl.Name), ET_C_CheckBox)
    Catch oEx As Exception
        '... We skip the check box ...
    End Try

    If oChk IsNot Nothing Then

      Dim ntValue As Short = 0

      If nFormat = 4 OrElse nFormat = 5 Then
        If CDbl(oValue) <> 0 Then ntValue = 1
      Else
        Dim oType As Type = oValue.GetType

        If oType Is GetType(System.Int32) OrElse _
           oType Is GetType(System.Int16) OrElse _
           oType Is GetType(System.SByte) Then
          If CInt(oValue) <> 0 Then ntValue = 1
        ElseIf oType Is GetType(DateTime) Then
          '... We suppose that the value 1900/01/01 is the first valid day ...
          If CDate(oValue).Year > 1900 Then ntValue = 1
        Else
          If String.IsNullOrEmpty(oValue.ToString) = False Then
            ntValue = 1
          End If
        End If
      End If

      ' The box is enabled so the value can be set, then stays enabled only if it ended up ticked.
      DirectCast(oChk, ET_C_BaseControl).P_Enabled = True
      oChk.M_SetValue(ntValue, False)
       '... Restrict user interaction ...
      DirectCast(oChk, ET_C_BaseControl).P_Enabled = (ntValue = 1I)

    End If

  End Sub

  ''' <summary>
  ''' If a handler of E_PrintResults sets P_OkToPrint to False, the results form's P_StartPrint is
  ''' set False; otherwise P_StartPrint is left as it was.
  ''' </summary>
  Public Sub M_PrintResults(ByVal oSearchForm As ET_F_MultiSearchResults, ByVal nId As Integer, ByVal cIdList As String)

    Me.P_OkToPrint = True
    RaiseEvent E_PrintResults(nId, cIdList)

    If P_OkToPrint = False Then

      oSearchForm.P_StartPrint = False

    End If

  End Sub

  Public Sub M_Delete(ByVal nId As Integer)

    ' The result form the delete comes from is the active one; otherwise the last search's form.
    Dim oActive As Form = If(Me.MdiParent IsNot Nothing, Me.MdiParent.ActiveMdiChild, Form.ActiveForm)
    Dim oResultForm As ET_F_MultiSearchResults = TryCast(oActive, ET_F_MultiSearchResults)
    ' The fallback applies when the active form is not a results form or belongs to another search
    ' form.
    If oResultForm Is Nothing OrElse oResultForm.P_ParentForm IsNot Me Then oResultForm = _ResultForm

    P_OkToDelete = True
    RaiseEvent E_OkToDelete(nId)

    If P_OkToDelete = True Then
      ' With confirmation on, both message 7 and message 8 must be answered with something other
      ' than No. OrElse and AndAlso mean message 8 is shown only when message 7 was not answered
      ' No.
      If P_ConfirmDelete = False OrElse (QuaneDexMsg.M_WinFormsMsg(7, "", "") <> DialogResult.No AndAlso QuaneDexMsg.M_WinFormsMsg(8, "", "") <> DialogResult.No) Then

        ' This class removes nothing itself; the delete happens only in an E_Delete handler.
        RaiseEvent E_Delete(nId)

        ' Reloads the grid of the originating result form, if still open, so the deleted row
        ' disappears.
        If Not oResultForm.IsDisposed Then oResultForm.M_GrdReset()
      End If

    End If

  End Sub

  Public Sub M_Open(ByVal nId As Integer)

    P_OkToOpen = True
    RaiseEvent E_OkToOpen(nId)

    If P_OkToOpen = True Then

      ' nId selects the record to edit, and the ten empty strings fill the remaining parameters.
      P_App.M_App_DoForm(_EditForm, P_AssemblyName, nId, "", "", "", "", "", "", "", "", "", "")

    End If

  End Sub

  Public Sub M_New()

    P_OkToNew = True
    RaiseEvent E_OkToNew()

    If P_OkToNew = True Then

      ' Passes 0 in place of a record Id, which is the only difference from the call in M_Open.
      P_App.M_App_DoForm(_EditForm, P_AssemblyName, 0, "", "", "", "", "", "", "", "", "", "")

    End If

  End Sub


  Private Sub ET_F_MultiSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    '... We configure the Buttons ...
    Me.bt_Search.ForeColor = Me.P_UsrCgf.P_ColorFCBut
    Me.bt_Search.BackColor = Me.P_UsrCgf.P_ColorBCBut

    Me.bt_Cancel.ForeColor = Me.P_UsrCgf.P_ColorFCBut
    Me.bt_Cancel.BackColor = Me.P_UsrCgf.P_ColorBCBut

    If Me.DesignMode = False Then
      ' Only at run time, F9 is bound to the search button and F10 is unbound.
      P_ButtonF10 = Nothing
      P_ButtonF9 = bt_Search
    End If

  End Sub

  ''' <summary>
  ''' This wrapper and the three that follow re-raise grid notifications so the host can react
  ''' without a handle on the results form.
  ''' </summary>
  Public Sub M_GridBeforeReset()

    RaiseEvent E_GridBeforeReset()

  End Sub

  Public Sub M_GridAfterReset()

    RaiseEvent E_GridAfterReset()

  End Sub

  Public Sub M_GridRowColChange()

    RaiseEvent E_GridRowColChange()

  End Sub

  Public Sub M_GridAfterSort()

    RaiseEvent E_GridAfterSort()

  End Sub

  ''' <summary>
  ''' Forwards the clicked button together with the results form it was passed, so the host knows
  ''' which result set it concerns.
  ''' </summary>
  Public Sub _ToolStripButtonClick(ByVal oButton As ToolStripButton, ByVal oMultiSearchResult As ET_F_MultiSearchResults)

    RaiseEvent E_ToolStripButtonClick(oButton, oMultiSearchResult)

  End Sub


End Class
