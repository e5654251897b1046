' Binds a user control to one column of one row in the parent form's DataSet (P_Data), loads its
' starting value, writes edits back, and colors the control from the user configuration.
' M_InitializeControl runs M_RegisterControl first, which trims the table and field names and
' takes the table and id from the form, so it should come before M_GetMyInitialValue reads the
' row. M_ControlValidOk is the path for every later edit: it stores the value, refreshes the
' caption, flags the form as updated, calls M_UpdateDB, raises the change events and syncs the
' associated checkbox. Reading and writing share the type codes from M_GetType: 1 string, 3 date,
' 4 boolean, 5 TimeSpan, 6 decimal, and 2 for any other type.
Imports System.ComponentModel
Imports ET_SysCfg
Imports QuaneDex
Imports C1.Win.C1Input
Imports System.Threading

Public MustInherit Class ET_C_BaseControl
    Inherits UserControl


#Region "Declaraciones"

    Private Const NoSaveIfEmptyPropertyName As String = "P_NoSaveIfEmpty"
    ''' <summary>
    ''' Checked with HasProperty before the late-bound P_Readonly read in ActualizaColores, so
    ''' controls without that property skip the read-only color.
    ''' </summary>
    Private Const ReadOnlyPropertyName As String = "P_Readonly"
    Private Const TabStopPropertyName As String = "TabStop"
    ''' <summary>
    ''' Column name inside P_DbTable; M_RegisterControl trims it and turns Nothing into an empty
    ''' string.
    ''' </summary>
    Private _DBField As String
    Private _DbTable As String
    Private _NoSaveIfEmptyCaption As String
    ''' <summary>
    ''' Row key, compared against column 0 of the table's rows; 0 means the form's P_DBId is used
    ''' instead.
    ''' </summary>
    Private _DBId As Integer
    ''' <summary>
    ''' Overwritten by M_GetMyInitialValue with the M_GetType code of the bound column's DataType.
    ''' </summary>
    Private _DBFieldType As Integer
    Private _MaxLength As Integer
    Private _SecurityId As Integer
    Private _LanguageId As Integer
    Private _NoSaveIfEmpty As Boolean
    Private _SetCaption As Boolean
    Private _IgnoreUpdates As Boolean
    Private _ValidOk As Boolean
    Private _IgnoreValidation As Boolean
    Private _AsocitedChk As Boolean
    ''' <summary>
    ''' Separate from the UserControl Enabled property; ActualizaColores copies it onto each direct
    ''' child control and uses it to choose disabled colors.
    ''' </summary>
    Private _Enabled As Boolean = True
    ''' <summary>
    ''' Marks a date with no value. New rows holding it get the default, and M_UpdateDB writes it
    ''' for empty input or any year up to 1900.
    ''' </summary>
    Protected Friend _EmptyDate As Date = New Date(1900, 1, 1, 0, 0, 0)
    Private _CurrentValue As Object
    ''' <summary>
    ''' Snapshot taken at the end of M_GetMyInitialValue, after strings are trimmed.
    ''' </summary>
    Private _InitialValue As Object
    Private _DefaultValue As Object
    ''' <summary>
    ''' Left at its default (Color.Empty), it means the color comes from the user configuration in
    ''' ActualizaColores.
    ''' </summary>
    Private _StaticForeColor As Color
    Private _StaticBackColor As Color
    <Description("Indica que se mostrarán cuadros de diálogo en caso de haber errores de configuración en el control"), Category("ET")>
    Public Property P_NotifyErrors As Boolean = True
    ''' <summary>
    ''' Raised by M_ControlValidOk after the row has been written, unless lNoRaiseUpdated is set.
    ''' </summary>
    Public Event E_ControlChange(ByVal oValue As Object)
    ''' <summary>
    ''' E_InitialValueStart and E_InitialValueEnd surround M_GetMyInitialValue, and the value is
    ''' already set when the end event fires.
    ''' </summary>
    Public Event E_InitialValueStart()
    Public Event E_InitialValueEnd()
    ''' <summary>
    ''' Raised by M_RegisterControl after the security check and before colors are applied.
    ''' </summary>
    Public Event E_InitialForm()

    ''' <summary>
    ''' Types that stay enabled when the form's security rule forbids writing. Contains compares
    ''' exact types, so subclasses of these are not excluded.
    ''' </summary>
    Private lstControlsExcludeEnabled As List(Of Type) = New List(Of Type) From {
      GetType(ET_C_Label),
      GetType(ET_C_Grid),
      GetType(ET_C_GridCmd)
    }
#End Region

#Region "Properties"

    Public Property P_IgnoreValidation() As Boolean
        Get
            Return _IgnoreValidation
        End Get
        Set(value As Boolean)
            _IgnoreValidation = value
        End Set
    End Property

    Public Property P_SecurityId() As Integer
        Get
            Return _SecurityId
        End Get
        Set(value As Integer)
            _SecurityId = value
        End Set
    End Property

    Public Property P_ValidOk() As Boolean
        Get
            Return _ValidOk
        End Get
        Set(value As Boolean)
            _ValidOk = value
        End Set
    End Property

    Public Property P_Enabled As Boolean
        Get
            Return _Enabled
        End Get
        Set(ByVal value As Boolean)
            _Enabled = value
            ' Recoloring here also pushes the new state onto the child controls.
            ActualizaColores()
        End Set
    End Property
    Public Property P_MaxLength() As Integer
        Get
            Return _MaxLength
        End Get
        Set(value As Integer)
            _MaxLength = value
        End Set
    End Property

    Public Property P_DBFieldType() As Integer
        Get
            Return _DBFieldType
        End Get
        Set(value As Integer)
            _DBFieldType = value
        End Set
    End Property

    ''' <summary>
    ''' Seeds P_CurrentValue before the row is read, and is written into null cells and into empty
    ''' cells of new rows.
    ''' </summary>
    Public Property P_DefaultValue() As Object
        Get
            Return _DefaultValue
        End Get
        Set(value As Object)
            _DefaultValue = value
        End Set
    End Property

    Public Property P_IgnoreUpdates() As Boolean
        Get
            Return _IgnoreUpdates
        End Get
        Set(value As Boolean)
            _IgnoreUpdates = value
        End Set
    End Property

    Public Property P_InitialValue() As Object
        Get
            Return _InitialValue
        End Get
        Set(value As Object)
            _InitialValue = value
        End Set
    End Property

    Public Property P_CurrentValue() As Object
        Get
            Return _CurrentValue
        End Get
        Set(value As Object)
            _CurrentValue = value
        End Set
    End Property

    Public Property P_DBField() As String
        Get
            Return _DBField
        End Get
        Set(value As String)
            _DBField = value
        End Set
    End Property

    Public Property P_DbTable() As String
        Get
            Return _DbTable
        End Get
        Set(value As String)
            _DbTable = value
        End Set
    End Property

    ''' <summary>
    ''' If this is still 0 at registration and a field is set, M_RegisterControl copies the form's
    ''' P_DBId.
    ''' </summary>
    Public Property P_DBId() As Integer
        Get
            Return _DBId
        End Get
        Set(value As Integer)
            _DBId = value
        End Set
    End Property

    <Description("Indica si el control debe tener valor al guardar los resultados. Puede cambiarse el valor en tiempo de ejecución"), Category("ET")>
    Public Property P_NoSaveIfEmpty() As Boolean
        Get
            Return _NoSaveIfEmpty
        End Get
        Set(value As Boolean)
            _NoSaveIfEmpty = value
        End Set
    End Property

    <Description("Indica el texto a mostrar en caso de que el control no tenga valor al guardar los resultados. Puede cambiarse el valor en tiempo de ejecución"), Category("ET")>
    Public Property P_NoSaveIfEmptyCaption() As String
        Get
            Return _NoSaveIfEmptyCaption
        End Get
        Set(value As String)
            _NoSaveIfEmptyCaption = value
        End Set
    End Property

    <Description("Indica que el control completará el texto caption de la ventana"), Category("ET")>
    Public Property P_SetCaption() As Boolean
        Get
            Return _SetCaption
        End Get
        Set(value As Boolean)
            _SetCaption = value
        End Set
    End Property

    <Description("Indica si en el formulario hay un checkbox asociado que se marcará y desmarcará automáticamente dependiendo de si hay o no valor en el control. El checkbox asociado debe llamarse igual pero empezando por chk_"), Category("ET")>
    Public Property P_AsocitedChk() As Boolean
        Get
            Return _AsocitedChk
        End Get
        Set(value As Boolean)
            _AsocitedChk = value
        End Set
    End Property

    <Description("Color de fuente que sobreescribe al color por defecto del sistema"), Category("ET")>
    Public Property P_StaticForeColor() As Color
        Get
            Return _StaticForeColor
        End Get
        Set(value As Color)
            _StaticForeColor = value
        End Set
    End Property

    <Description("Color de fondo que sobreescribe al color por defecto del sistema"), Category("ET")>
    Public Property P_StaticBackColor() As Color
        Get
            Return _StaticBackColor
        End Get
        Set(value As Color)
            _StaticBackColor = value
        End Set
    End Property

    <Description("Indica el id del texto del lenguaje a utilizar para multilenguaje"), Category("ET")>
    Public Property P_LanguageId() As Integer
        Get
            Return _LanguageId
        End Get
        Set(value As Integer)
            _LanguageId = value
        End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Each subclass supplies its own save check, returning a String.
    ''' </summary>
    Public MustOverride Function M_OkToSave() As String

    ''' <summary>
    ''' The control must sit on an ET_F_BaseClass form, because the form's P_Data is read through
    ''' ParentForm. Missing table, missing column and missing row are reported with message codes 1,
    ''' 2 and 3, and only when P_NotifyErrors is on.
    ''' </summary>
    Public Function M_GetMyInitialValue() As Object
        RaiseEvent E_InitialValueStart()

        Dim oForm As ET_F_BaseClass = ParentForm
        Dim oTable As DataTable = Nothing
        Dim nTabId As Integer
        Dim nColumnId As Integer

        ' If no table or field is set, or no row matches, the default is what becomes both the
        ' current and the initial value.
        Me.P_CurrentValue = Me.P_DefaultValue

        If Not String.IsNullOrEmpty(P_DbTable) AndAlso Not String.IsNullOrEmpty(P_DBField) Then
            nTabId = oForm.P_Data.Tables.IndexOf(P_DbTable)

            If nTabId = -1 Then
                If P_NotifyErrors Then M_WinControlsMsg(1, Name, "")
            End If

            ' The column lookup runs only once the table has been found, so nColumnId stays 0 when
            ' the table is missing.
            If nTabId > -1 Then
                oTable = oForm.P_Data.Tables(nTabId)
                nColumnId = oTable.Columns.IndexOf(P_DBField)

                If nColumnId = -1 Then
                    If P_NotifyErrors Then M_WinControlsMsg(2, Name, "")
                End If
            End If

            If nTabId > -1 AndAlso nColumnId > -1 Then
                Dim nType As Type = oTable.Columns(nColumnId).DataType

                Me.P_DBFieldType = M_GetType(nType)

                Dim cFind As Boolean = False

                For Each oRow As DataRow In oTable.Rows

                    ' The match uses Equals on boxed values, so column 0 must hold an Integer like
                    ' P_DBId (a Long 7 does not equal Integer 7); M_UpdateDB instead converts with
                    ' CInt.
                    If oRow(0).Equals(P_DBId) Then


                        Dim cValue As Boolean = IsDBNull(oRow(nColumnId))

                        ' Null cells are filled in the DataSet row itself, so the default becomes
                        ' part of the data. For a time column with a Date default of 14:30:05, the
                        ' cell gets TimeSpan 14:30:05 and the date part is dropped.
                        If cValue Then
                            If P_DBFieldType = 5 AndAlso TypeOf Me.P_CurrentValue Is Date Then
                                Dim oDefDate As Date = CDate(Me.P_CurrentValue)
                                oRow(nColumnId) = New TimeSpan(oDefDate.Hour, oDefDate.Minute, oDefDate.Second)
                            Else
                                oRow(nColumnId) = Me.P_CurrentValue
                            End If
                        End If

                        ' For rows flagged Q_New, a non-null "empty" value for the type also
                        ' counts as unset and is replaced by the default: "", 0, _EmptyDate,
                        ' False, a zero TimeSpan or 0.0. Existing rows only get defaults in null
                        ' cells.
                        If CType(oRow("Q_New"), Boolean) Then
                            Select Case P_DBFieldType
                                Case 1
                                    If String.IsNullOrEmpty(oRow(nColumnId).ToString) Then
                                        oRow(nColumnId) = Me.P_CurrentValue
                                    End If
                                Case 2
                                    ' Code 2 covers every unlisted type, so a Double 0.4 converts
                                    ' with CInt to 0 and counts as empty here.
                                    If CInt(oRow(nColumnId)) = 0 Then
                                        oRow(nColumnId) = Me.P_CurrentValue
                                    End If
                                Case 3

                                    If CDate(oRow(nColumnId)) = _EmptyDate Then
                                        oRow(nColumnId) = Me.P_CurrentValue
                                    End If

                                Case 4
                                    If CType(oRow(nColumnId), Boolean) = False Then
                                        oRow(nColumnId) = Me.P_CurrentValue
                                    End If
                                Case 5
                                    Dim oTime As TimeSpan = oRow(nColumnId)

                                    If oTime.TotalSeconds = 0 Then
                                        Dim oDate As Date = CDate(Me.P_CurrentValue)

                                        oRow(nColumnId) = New TimeSpan(oDate.Hour, oDate.Minute, oDate.Second)

                                    End If

                                Case 6
                                    If CDbl(oRow(nColumnId)) = 0.0 Then
                                        oRow(nColumnId) = Me.P_CurrentValue
                                    End If
                            End Select
                        End If

                        ' Reading the value back from the row means the control shows either the
                        ' stored data or the default just written.
                        Me.P_CurrentValue = oRow(nColumnId)

                        cFind = True

                        ' Only the first row with that id is used.
                        Exit For

                    End If

                Next

                If cFind = False AndAlso P_NotifyErrors Then M_WinControlsMsg(3, Name, "")

            End If
        End If

        ' Only exact String values are trimmed, so stored trailing spaces are not later seen as a
        ' change against the initial value.
        If Me.P_CurrentValue IsNot Nothing AndAlso Me.P_CurrentValue.GetType Is GetType(String) Then

            Me.P_CurrentValue = CStr(Me.P_CurrentValue).Trim

        End If

        Me.P_InitialValue = Me.P_CurrentValue

        If P_SetCaption AndAlso Me.P_CurrentValue IsNot Nothing Then
            ' The caption becomes the form's initial caption plus the value, e.g. "Invoice: 1042".
            oForm.Text = oForm._InitialCaption & ": " & CStr(Me.P_CurrentValue).Trim
        End If

        RaiseEvent E_InitialValueEnd()

        Return Me.P_CurrentValue

    End Function

    ''' <summary>
    ''' Always returns True and leaves cValue as passed.
    ''' </summary>
    Function M_ControlValid(ByRef cValue As String) As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Returns -1 when the table or field is unset or the table is missing, -2 when the column is
    ''' missing, -3 when no row has P_DBId in column 0, and 0 after writing. Callers such as
    ''' M_ControlValidOk ignore the result.
    ''' </summary>
    Public Function M_UpdateDB(ByVal oValue As Object) As Integer
        If String.IsNullOrEmpty(P_DbTable) OrElse
        String.IsNullOrEmpty(P_DBField) Then
            Return -1
        End If

        Dim oForm As ET_F_BaseClass = ParentForm
        Dim nId As Integer

        ' The table name is upper-cased for this lookup, while M_GetMyInitialValue uses it as set.
        Dim nTab As Integer = oForm.P_Data.Tables.IndexOf(P_DbTable.ToUpper)

        If nTab = -1 Then
            MessageBox.Show("No se ha encontrado la tabla " & Me.P_DbTable & " para el control " & Me.Name & " Consulte con el administrador.", String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return -1
        Else
            nId = oForm.P_Data.Tables(nTab).Columns.IndexOf(P_DBField.Trim)

            If nId = -1 Then
                If Not String.IsNullOrEmpty(P_DBField) Then
                    MessageBox.Show("No se ha encontrado el campo " & Me.P_DBField & " para el control " & Me.Name & " Consulte con el administrador.", String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
                Return -2
            Else
                Dim nFind As Integer = -1
                Dim nType As Integer

                For Each oRow As DataRow In oForm.P_Data.Tables(nTab).Rows
                    If CInt(oRow(0)) = P_DBId Then
                        nFind = 0
                        ' The type code comes from the runtime type of the value in the cell, not
                        ' from the column's DataType, so a DBNull cell yields code 2.
                        nType = M_GetType(oRow(nId).GetType)

                        ' Empty input, meaning oValue.ToString gives "", is replaced by a neutral
                        ' value for the type so the cell gets a typed value and not an empty
                        ' string.
                        Select Case nType
                            Case 1
                                If String.IsNullOrEmpty(oValue.ToString) Then
                                    oValue = String.Empty
                                End If
                            Case 2, 6
                                If String.IsNullOrEmpty(oValue.ToString) Then
                                    oValue = 0
                                End If
                            Case 3
                                ' For example 1899-12-31 and 1900-06-01 both have a year of at
                                ' most 1900, so either one is stored as _EmptyDate.
                                If String.IsNullOrEmpty(oValue.ToString) OrElse CDate(oValue).Year <= 1900 Then
                                    oValue = _EmptyDate
                                End If
                            Case 4
                                If String.IsNullOrEmpty(oValue.ToString) Then
                                    oValue = False
                                End If
                            Case 5
                                Dim oTime As TimeSpan = oValue

                                If oTime.TotalSeconds = 0 Then
                                    oValue = New TimeSpan(0, 0, 0)
                                End If
                        End Select

                        oRow(nId) = oValue

                        ' Flags the row as changed so code outside this control can tell which
                        ' rows were edited.
                        oRow("Q_Updated") = True

                        Exit For
                    End If
                Next

                If nFind = -1 Then
                    Return -3
                Else
                    Return 0
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Any type not listed, including Integer, Long, Double and DBNull, maps to 2, e.g.
    ''' GetType(Long) gives 2 and GetType(Decimal) gives 6.
    ''' </summary>
    Public Function M_GetType(ByVal oType As Type) As Integer

        Dim nType As Integer = 2

        If oType Is GetType(String) Then
            nType = 1
        ElseIf oType Is GetType(Date) Then
            nType = 3
        ElseIf oType Is GetType(Boolean) Then
            nType = 4
        ElseIf oType Is GetType(TimeSpan) Then
            nType = 5
        ElseIf oType Is GetType(Decimal) Then
            nType = 6
        End If

        Return nType

    End Function

    ''' <summary>
    ''' An unchanged value (Equals the current one) returns at once, so repeated assignments neither
    ''' mark the form updated nor raise events. Because the comparison uses boxed Equals, "5" and 5
    ''' count as different values.
    ''' </summary>
    Public Sub M_ControlValidOk(ByVal oValue As Object, Optional ByVal nFormat As Int16 = 0, Optional ByVal nDecimals As Int16 = 2, Optional ByVal lNoRaiseUpdated As Boolean = False)
        If P_CurrentValue IsNot Nothing AndAlso P_CurrentValue.Equals(oValue) Then
            Return
        End If

        ' The value is stored before the row is written and the events are raised, so handlers
        ' already see it in P_CurrentValue.
        Me.P_CurrentValue = oValue

        Dim oForm As ET_F_BaseClass = ParentForm
        If P_SetCaption Then
            Dim cValue As String
            ' Formats 4 and 5 show numbers through M_NumberToString; all other formats use plain
            ' ToString.
            If nFormat = 4 OrElse nFormat = 5 Then
                cValue = M_NumberToString(CDbl(oValue), nDecimals, nFormat)
            Else
                cValue = oValue.ToString
            End If

            If oForm IsNot Nothing Then
                oForm.Text = oForm._InitialCaption & ": " & cValue.ToString.Trim
            End If
        End If

        If Not P_IgnoreUpdates Then
            If oForm IsNot Nothing Then
                oForm.P_Updated = True
            End If
        End If

        If Not String.IsNullOrEmpty(P_DBField) Then
            M_UpdateDB(oValue)
        End If

        ' lNoRaiseUpdated suppresses both E_ControlChange and the form's M_ControlChange, but the
        ' row write and the checkbox sync still happen.
        If lNoRaiseUpdated = False Then
            RaiseEvent E_ControlChange(oValue)
            If oForm IsNot Nothing Then
                oForm.M_ControlChange(Me, oValue, nFormat)
            End If
        End If

        ActualizaEstadoChkAsociado()
    End Sub

    ''' <summary>
    ''' Public entry point to the Friend ActualizaColores.
    ''' </summary>
    Sub M_ActualizaColores()
        ActualizaColores()
    End Sub
    ''' <summary>
    ''' Static colors win. Otherwise read-only controls get the disabled foreground, and controls
    ''' with P_Enabled off get disabled colors, where labels, checkboxes and transparent controls
    ''' keep their own background. The rest falls back to label, button, flat-combo or text colors.
    ''' Type checks are exact, so subclasses of ET_C_Label get text colors.
    ''' </summary>
    Friend Sub ActualizaColores()
        ' Nothing is done until the control has a parent form, since the colors come from that
        ' form's P_UsrCgf.
        If ParentForm Is Nothing Then Return

        Dim oUsrCfg As ET_UsrCfg = CType(ParentForm, ET_F_BaseClass).P_UsrCgf
        Dim oType As Type = Me.GetType
        Dim oFColor As Color
        Dim oBColor As Color

        If _StaticBackColor <> Nothing Then
            oBColor = _StaticBackColor
        End If

        If _StaticForeColor <> Nothing Then
            oFColor = _StaticForeColor
        End If

        ' When both static colors are set this whole block is skipped. When it runs, the branches
        ' below fill whichever color is still empty.
        If oBColor = Nothing OrElse oFColor = Nothing Then        'Si no se ha rellenado se toma del usercfg
            Dim lTransparent As Boolean
            ' ET_C_CheckBox is treated as a label for coloring purposes.
            Dim lIsLabel As Boolean = (oType Is GetType(ET_C_Label) OrElse oType Is GetType(ET_C_CheckBox))

            If lIsLabel Then
                If oType Is GetType(ET_C_Label) Then
                    lTransparent = CType(Me, ET_C_Label).P_Transparent
                Else
                    lTransparent = CType(Me, ET_C_CheckBox).P_Transparent
                End If
            End If

            If oFColor = Nothing Then       'Se calcula primero el forecolor que es más sencillo. El backcolor depende
                'de si es editable o no por lo que se calcula a partir del forecolor

                If HasProperty(Me, ReadOnlyPropertyName) AndAlso
                   CBool(CObj(Me).P_Readonly) = True Then
                    oFColor = oUsrCfg.P_ColorFCDis
                End If
            End If

            If oBColor = Nothing Then
                ' This reads P_Enabled and not Enabled, so a control disabled by M_RegisterControl
                ' keeps its normal colors.
                If P_Enabled = False Then
                    If oFColor = Nothing Then
                        oFColor = oUsrCfg.P_ColorFCDis
                    End If

                    If lTransparent = False AndAlso lIsLabel = False Then
                        oBColor = oUsrCfg.P_ColorBCDis
                    End If
                End If
            End If

            If lIsLabel Then
                If oFColor = Nothing Then
                    oFColor = oUsrCfg.P_ColorFCLbl
                End If
                If oBColor = Nothing Then
                    If lTransparent = False Then
                        oBColor = oUsrCfg.P_ColorBCLbl
                    Else
                        oBColor = Color.Transparent
                    End If
                End If
            ElseIf oType Is GetType(ET_C_Button) Then
                If oBColor = Nothing Then
                    oBColor = oUsrCfg.P_ColorBCBut
                End If
                If oFColor = Nothing Then
                    oFColor = oUsrCfg.P_ColorFCBut
                End If
            Else
                ' Only the two combo types switch to the flat background; their text color stays
                ' the normal one.
                If oUsrCfg.P_FlatComboBox AndAlso (oType Is GetType(ET_C_CboDb) OrElse oType Is GetType(ET_C_CboTab)) Then
                    If oBColor = Nothing Then
                        oBColor = oUsrCfg.P_FlatComboBoxBackColor
                    End If
                    If oFColor = Nothing Then
                        oFColor = oUsrCfg.P_ColorFCTxt
                    End If
                Else

                    If oBColor = Nothing Then
                        oBColor = oUsrCfg.P_ColorBCTxt
                    End If
                    If oFColor = Nothing Then
                        oFColor = oUsrCfg.P_ColorFCTxt
                    End If
                End If
            End If
        End If

        BackColor = oBColor

        ' Only direct children receive _Enabled and the colors; deeper nested controls keep their
        ' own. The UserControl's own Enabled property is not changed here.
        For i As Integer = 0 To Controls.Count - 1
            With Controls(i)
                .Enabled = _Enabled
                .ForeColor = oFColor
                .BackColor = oBColor
            End With


        Next

        ' Runs after the child loop and so overrides it: the split container takes the form
        ' background, and both inner text boxes take the computed colors.
        If oType Is GetType(ET_C_DBTextBoxExtended) Then
            With CType(Me, ET_C_DBTextBoxExtended)
                .SplitContainer1.BackColor = oUsrCfg.P_ColorBCFrm
                .TextBoxExtended.ForeColor = oFColor
                .TextBox.ForeColor = oFColor
                .TextBoxExtended.BackColor = oBColor
                .TextBox.BackColor = oBColor
            End With
        End If


    End Sub

    ''' <summary>
    ''' Trims the text, then collapses each run of whitespace to its first character, but only when
    ''' two spaces in a row appear. "a  \tb" becomes "a b", while "a \tb" has no double space and is
    ''' returned unchanged.
    ''' </summary>
    Function M_RemoveDoubleSpaces(ByVal cValue As String) As String

        Dim cValueOut As String
        Dim nCont As Integer
        Dim [cChar] As Char
        Dim lIsWhiteSpace As Boolean = False

        cValueOut = cValue.Trim

        If cValueOut.Contains(Microsoft.VisualBasic.Space(2)) Then
            cValue = cValueOut
            cValueOut = String.Empty

            For nCont = 0 To cValue.Length - 1
                [cChar] = cValue(nCont)

                If lIsWhiteSpace AndAlso Char.IsWhiteSpace([cChar]) Then Continue For
                cValueOut = cValueOut & [cChar]
                lIsWhiteSpace = Char.IsWhiteSpace([cChar])
            Next
        End If

        Return cValueOut

    End Function

    ''' <summary>
    ''' Keeps only letters and digits, and with nType 2 also plain spaces (code 32). "AB-12 c" gives
    ''' "AB12c" for type 1 and "AB12 c" for type 2; outer spaces are gone after the trim.
    ''' </summary>
    Function M_CleanValue(ByVal cValue As String, ByVal nType As Integer) As String

        Dim cValueOut As String = String.Empty
        Dim nCont As Integer

        cValue = cValue.Trim

        Dim [cChar] As Char

        For nCont = 0 To cValue.Length - 1
            [cChar] = cValue(nCont)
            If Char.IsLetterOrDigit([cChar]) OrElse (nType = 2 AndAlso Asc([cChar]) = 32) Then cValueOut = cValueOut & [cChar]
        Next
        Return (cValueOut)

    End Function

    ''' <summary>
    ''' Uses the current thread culture. Under en-US, 1234.5 with 2 decimals gives "1,234.50" for
    ''' format 5 (N, with group separators) and "1234.50" for any other format (F).
    ''' </summary>
    Public Function M_NumberToString(ByVal nValue As Double, Optional ByVal nDecimales As Int16 = 2, Optional ByVal nFormat As Int16 = 5) As String

        If nFormat = 5 Then
            Return (nValue.ToString("N" & nDecimales.ToString, Thread.CurrentThread.CurrentCulture))
        Else
            Return (nValue.ToString("F" & nDecimales.ToString, Thread.CurrentThread.CurrentCulture))
        End If

    End Function

    ''' <summary>
    ''' Returns 0 for Nothing or non-numeric text, since TryParse leaves 0 on failure. With "." as
    ''' the decimal separator, "1.2.3" splits into three parts and is cut back to "1.2", which gives
    ''' 1.2.
    ''' </summary>
    Public Function M_StringToNumber(ByVal cValue As String) As Decimal
        Dim nValue As Decimal = 0
        If cValue IsNot Nothing Then
            Dim cDecimalSeparator As String = Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Dim cGroupSeparator As String = Thread.CurrentThread.CurrentCulture.NumberFormat.NumberGroupSeparator
            Dim cParts As String() = cValue.Split(New String() {cDecimalSeparator}, StringSplitOptions.RemoveEmptyEntries)
            If cParts.Length > 2 Then
                cValue = cParts(0) + cDecimalSeparator + cParts(1)
            End If
            If IsNumeric(cValue) Then
                While cValue.Contains(cDecimalSeparator + cDecimalSeparator)
                    cValue = cValue.Replace(cDecimalSeparator + cDecimalSeparator, cDecimalSeparator)
                End While
                While cValue.Contains(cGroupSeparator + cGroupSeparator)
                    cValue = cValue.Replace(cGroupSeparator + cGroupSeparator, cGroupSeparator)
                End While

                Decimal.TryParse(cValue, nValue)

            End If

        End If
        Return nValue
    End Function

    ''' <summary>
    ''' Searches the whole form for the first control named "chk_" plus this control's name, e.g.
    ''' chk_txtPrice. The checkbox ends up checked and enabled when IsEmpty says the value is
    ''' non-empty, and unchecked and disabled otherwise. When the default or the current value is
    ''' Nothing, lEmpty stays False and the box is checked.
    ''' </summary>
    Private Sub ActualizaEstadoChkAsociado()
        If _AsocitedChk Then
            Dim lEmpty As Boolean
            Dim oControls() As Control = ParentForm.Controls.Find("chk_" & Name, True)
            If oControls.Length > 0 Then
                Dim oChk As ET_C_CheckBox = CType(oControls(0), ET_C_CheckBox)
                If oChk IsNot Nothing Then
                    If P_DefaultValue IsNot Nothing AndAlso P_CurrentValue IsNot Nothing Then
                        If Not P_DefaultValue.Equals(0) Then
                            lEmpty = IsEmpty(Me.P_CurrentValue)
                        Else
                            lEmpty = IsEmpty(Me.P_CurrentValue)
                        End If
                    End If
                    ' The checkbox is enabled before M_SetValue and gets its final enabled state
                    ' only after the value is set.
                    oChk.P_Enabled = True
                    oChk.M_SetValue(Not lEmpty, False)
                    oChk.P_Enabled = Not lEmpty
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets only this control's own background; child controls are untouched, and the next
    ''' ActualizaColores call replaces it.
    ''' </summary>
    Public Sub M_SetBackColorControl(ByVal oColor As Color)
        Me.BackColor = oColor
    End Sub

    ''' <summary>
    ''' Overrides should still call this base method so the control gets registered.
    ''' </summary>
    Public Overridable Sub M_InitializeControl()

        M_RegisterControl()

    End Sub

    ''' <summary>
    ''' If the form's security rule forbids writing, the control is disabled, except for the
    ''' excluded types and on forms whose direct base type is ET_F_MultiSearch. It then raises
    ''' E_InitialForm, applies colors, normalizes the table and field names, and fills in the table
    ''' and id from the form.
    ''' </summary>
    Sub M_RegisterControl()
        Dim o = CType(Me.ParentForm, ET_F_BaseClass)
        If o IsNot Nothing AndAlso o.P_SecurityRule IsNot Nothing Then
            If o.P_SecurityRule.write = False Then
                If Not lstControlsExcludeEnabled.Contains(Me.GetType) Then
                    If Not Me.ParentForm.GetType.BaseType Is GetType(ET_F_MultiSearch) Then
                        ' This sets the UserControl Enabled and not P_Enabled, so ActualizaColores
                        ' does not switch to disabled colors.
                        Me.Enabled = False
                    End If
                End If
            End If
        End If

        RaiseEvent E_InitialForm()

        ActualizaColores()

        If Me.P_DBField IsNot Nothing Then
            Me.P_DBField = Me.P_DBField.Trim
        Else
            Me.P_DBField = String.Empty
        End If

        If Me.P_DbTable IsNot Nothing Then
            Me.P_DbTable = Me.P_DbTable.Trim
        Else
            Me.P_DbTable = String.Empty
        End If

        ' For example, a control with field "NAME", no table and id 0 on a form with P_DbTable
        ' "CLIENTS" and P_DBId 7 takes both values; a table or id that is already set is kept.
        If Not String.IsNullOrEmpty(P_DBField) AndAlso
            (String.IsNullOrEmpty(P_DbTable) OrElse P_DBId.Equals(0)) Then
            If Me.ParentForm IsNot Nothing AndAlso
                HasProperty(Me.ParentForm, "P_DbTable") Then
                Dim oForm As ET_F_BaseClass = ParentForm

                If oForm IsNot Nothing Then
                    If String.IsNullOrEmpty(P_DbTable) Then
                        Me.P_DbTable = oForm.P_DbTable.Trim
                    End If
                    If P_DBId.Equals(0) Then
                        Me.P_DBId = oForm.P_DBId
                    End If
                End If

            End If
        End If

        ' Reached only when a field is bound and the form supplied no table, for instance when the
        ' form lacks a P_DbTable property.
        If Not String.IsNullOrEmpty(P_DBField) AndAlso
            String.IsNullOrEmpty(P_DbTable) Then
            MessageBox.Show("Error al inicializar el control " & Me.Name & ". No se ha especificado la propiedad P_DbTable")
        End If
    End Sub

    ''' <summary>
    ''' Does nothing here; subclasses may override it.
    ''' </summary>
    Public Overridable Sub M_DisableControl()


    End Sub

#End Region

    ''' <summary>
    ''' Recoloring on visibility changes happens only in the designer, so the design-time preview
    ''' shows the configured colors.
    ''' </summary>
    Private Sub ET_C_BaseControl_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.DesignMode Then
            ActualizaColores()
        End If
    End Sub

    ''' <summary>
    ''' Stores the text as the caption shown when the control is empty at save; subclasses may
    ''' override it.
    ''' </summary>
    Public Overridable Sub M_SetText(cText As String)
        Me.P_NoSaveIfEmptyCaption = cText
    End Sub
End Class
