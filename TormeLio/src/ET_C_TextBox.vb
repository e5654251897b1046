' Wraps an inner TextBox in a data-bound control that filters typing by a numeric format code,
' normalizes the value when focus leaves, and commits it through base-class helpers. Typed text
' goes through TextChanged, which rewrites it per P_Format and P_AllowedChars. Validating then
' cleans the text, parses numbers, can query the database for duplicates, and lets E_ControlValid
' handlers veto before calling M_ControlValidOk. P_CurrentValue is the shared committed value: the
' disabled-state guard in TextChanged restores it, so M_InitializeControl and M_SetValue enable
' the control briefly while they write text.
#Region " Imports "
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Threading
Imports System.Windows.Forms
Imports QuaneDex
#End Region

Public Class ET_C_TextBox
    Inherits ET_C_BaseControl

    ''' <summary>
    ''' Mode passed to M_CleanValue during validation; zero skips cleaning because the Short is
    ''' tested as a Boolean.
    ''' </summary>
    Private _CleanValue As Short
    Private _Format As Short
    ''' <summary>
    ''' Digits shown for formats 4 and 5; the setter accepts only 0 through 6 and ignores other
    ''' values.
    ''' </summary>
    Private _Decimals As Short = 2
    Private _AllowDuplicates As Boolean = True
    Private _Readonly As Boolean = False
    ''' <summary>
    ''' Nothing or an empty array means no per-character filter in TextChanged.
    ''' </summary>
    Private _AllowedChars() As Char = Nothing

    <Category("ET"), Description("Indica si el control es de sólo lectura (True) o no (False).")> _
    Public Property P_Readonly() As Boolean
        Get
            P_Readonly = _Readonly
        End Get
        Set(ByVal value As Boolean)
            _Readonly = value
            ' Kept in step with the inner TextBox so the field is actually locked, not just
            ' flagged.
            Me.TextBox.ReadOnly = value
        End Set
    End Property

    <Category("ET"), Description("Si False, el sistema impide que se introduzca un valor en este control que ya existe en otro registro de la tabla en la base de datos.")> _
    Public Property P_AllowDuplicates() As Boolean
        Get
            P_AllowDuplicates = _AllowDuplicates
        End Get
        Set(ByVal value As Boolean)
            ' Read only in Validating, where False triggers a count query against P_DbTable before
            ' the value is accepted.
            _AllowDuplicates = value
        End Set
    End Property

#Region " Properties "
    <Category("ET"), Description("Formato a aplicar: 1-Mayúsculas, 2-Minúsculas, 3-PreparaProper, 4-Numero sin separadores de miles, 5-Número con separadores, 6-Subcuenta contable., 7-Sólo números, 8-@Mail")> _
    Public Property P_Format() As Short
        Get
            P_Format = _Format
        End Get
        Set(ByVal value As Short)
            ' Codes outside 0 to 8 are ignored, leaving the previous format and alignment
            ' unchanged.
            If value >= 0 AndAlso value < 9 Then
                _Format = value
            ' Numeric formats are right-aligned; every other accepted code resets alignment to
            ' left.
            If value = 5 OrElse value = 4 Then
                TextBox.TextAlign = HorizontalAlignment.Right
            Else
                TextBox.TextAlign = HorizontalAlignment.Left
            End If
            End If
        End Set
    End Property

    <Category("ET"), Description("Array de chars permitidos")> _
        Public Property P_AllowedChars() As Char()
        Get
            P_AllowedChars = _AllowedChars
        End Get
        Set(ByVal value As Char())
            _AllowedChars = value
        End Set
    End Property

    <Category("ET"), Description("Número de decimales a aplicar cuando es numérico. Por defecto 2 decimales.")> _
    Public Property P_Decimals() As Short
        Get
            P_Decimals = _Decimals
        End Get
        Set(ByVal value As Short)
            ' Out-of-range values are dropped silently, so the default of 2 stays in effect.
            If value >= 0 And value < 7 Then
                _Decimals = value
            End If
        End Set
    End Property

    <Category("ET"), Description("Si 1, se limpia el valor de todo lo que no sea letra o número. Si 2, se limpia de todo lo que no sea letra, número o espacio.")> _
    Public Property P_CleanValue() As Short
        Get
            P_CleanValue = _CleanValue
        End Get
        Set(ByVal value As Short)
            _CleanValue = value
        End Set
    End Property
#End Region

#Region " Events "
    ''' <summary>
    ''' Raised once from Load, after TabStop is synchronized, so handlers can finish configuring the
    ''' control.
    ''' </summary>
    Public Event E_SetUp()
    ''' <summary>
    ''' Passed ByRef: a handler can replace the value or text that Validating then commits, or set
    ''' P_ValidOk to False to reject it.
    ''' </summary>
    Public Event E_ControlValid(ByRef oValue As Object, ByRef cValue As String, ByVal oSender As ET_C_TextBox)
    ''' <summary>
    ''' Raised after every filtered rewrite with the text that was actually written back.
    ''' </summary>
    Public Event E_TextChange(ByVal cValue As String)
#End Region

#Region " Form Events "

    Private Sub ET_C_TextBox_BackColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        Me.TextBox.BackColor = Me.BackColor
    End Sub

    Private Sub ET_C_TextBox_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ForeColorChanged
        Me.TextBox.ForeColor = Me.ForeColor
    End Sub

    ''' <summary>
    ''' Selecting everything on entry lets the next keystroke replace the whole value.
    ''' </summary>
    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox.GotFocus
        ' Si tiene contenido lo seleccionamos
        If Me.TextBox.TextLength > 0 Then
            Me.TextBox.SelectAll()
        End If
    End Sub

    Private Sub TextBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox.MouseClick
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox.KeyPress
        ' Enter acts like Tab; the empty Catch covers a control with no form, where FindForm
        ' yields Nothing.
        If e.KeyChar = ControlChars.Cr Then
            Try
                Me.FindForm.SelectNextControl(Me, True, True, True, True)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox.TextChanged

        ' si no estoy activo no puedo modificar el valor:
        If Not Me.P_Enabled Then
            Beep()
            Me.TextBox.Text = Me.P_CurrentValue.ToString
            Exit Sub
        End If

        Dim cTextChanged As String = Me.TextBox.Text
        ' Each removed character shifts the caret back one. For example, "12a" with the caret at 3
        ' becomes "12" with the caret at 2.
        Dim nCursorPosition As Integer = Me.TextBox.SelectionStart
        Dim nCode As Integer
        Select Case Me.P_Format
            Case 1
                cTextChanged = cTextChanged.ToUpper
            Case 2
                cTextChanged = cTextChanged.ToLower
            Case 3
                cTextChanged = ET_C_Funciones.M_ProperCase(cTextChanged)
            Case 4 ' Número sin separarores de miles
                ' Format 4 keeps digits, code 44, the culture's decimal separator, and code 45
                ' only as the first character; text left empty becomes "0".
                Dim nSeparadorDecimal As Integer = Asc(Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Dim cBufferNumeric As String = String.Empty
                For i As Integer = 0 To cTextChanged.Length - 1
                    Dim cOneChar As Char = cTextChanged.Chars(i)
                    nCode = Asc(cOneChar)
                    If (Array.IndexOf(New Integer() {44, nSeparadorDecimal}, nCode) > -1) OrElse Not (nCode <= 47 OrElse nCode >= 58) OrElse (nCode = 45 AndAlso i = 0) Then
                        cBufferNumeric &= cOneChar
                    Else
                        Beep()
                        nCursorPosition -= 1
                    End If
                Next
                If cBufferNumeric.Length = 0 Then
                    cBufferNumeric = "0"
                End If
                cTextChanged = cBufferNumeric
            Case 5
                Dim cBufferNumeric As String = String.Empty
                For i As Integer = 0 To cTextChanged.Length - 1
                    Dim cOneChar As Char = cTextChanged.Chars(i)
                    nCode = Asc(cOneChar)
                    ' Format 5 keeps character codes 44 through 57, which includes the digits and
                    ' punctuation, plus code 45 at the start. Empty input also becomes "0".
                    If (nCode > 43 AndAlso nCode < 58) OrElse (nCode = 45 AndAlso i = 0) Then
                        cBufferNumeric &= cOneChar
                    Else
                        Beep()
                        nCursorPosition -= 1
                    End If
                Next
                If (cBufferNumeric.Length = 0) Then cBufferNumeric = "0"
                cTextChanged = cBufferNumeric
            Case 7
                ' Format 7 keeps digits, code 44 and the culture's group separator. Unlike formats
                ' 4 and 5, empty input stays empty.
                Dim cSepMillares As String = Thread.CurrentThread.CurrentCulture.NumberFormat.NumberGroupSeparator
                Dim cBuffer As String = String.Empty
                For i As Integer = 0 To cTextChanged.Length - 1
                    Dim cOneChar As Char = cTextChanged.Chars(i)
                    If (Asc(cOneChar) = 44) OrElse _
                        (cOneChar = cSepMillares) OrElse _
                        (Asc(cOneChar) > 47 AndAlso Asc(cOneChar) < 58) Then
                        cBuffer &= cOneChar
                    Else
                        Beep()
                        nCursorPosition -= 1
                    End If
                Next
                If (cBuffer.Length = 0) Then
                    cBuffer = String.Empty
                End If
                cTextChanged = cBuffer
            Case 8 ' @mail: No hacemos nada sobre el contenido del valor introducido
            Case Else
                ' queda igual

        End Select

        ' buffer:
        Dim cTextChangedBuffer As String
        ' The allowed-character filter runs after the format filter, so a character must pass
        ' both. Removals here do not move the caret.
        If Not Me.P_AllowedChars Is Nothing AndAlso Me.P_AllowedChars.Length > 0 Then
            ' si el array no es nulo:
            ' solo permito ciertos caracteres
            cTextChangedBuffer = String.Empty
            For Each oChar As Char In cTextChanged
                If Array.IndexOf(Me.P_AllowedChars, oChar) > -1 Then
                    cTextChangedBuffer &= oChar
                End If
            Next
            cTextChanged = cTextChangedBuffer
        End If

        Me.TextBox.Text = cTextChanged
        ' Clamped because several rejected characters can push the caret before the start.
        If nCursorPosition < 0 Then
            nCursorPosition = 0
        End If
        Me.TextBox.SelectionStart = nCursorPosition
        RaiseEvent E_TextChange(cTextChanged)

        ' Si el valor máximo del control tiene longitud, no permito añadir más allá
        If Me.P_MaxLength > 0 AndAlso cTextChanged.Length >= Me.P_MaxLength Then
            Try
                Me.FindForm.SelectNextControl(Me, True, True, True, True)
            Catch ex As Exception
            End Try
        End If
    End Sub

#End Region

#Region " Form Control Events "

    Private Sub ET_C_TextBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The outer control's TabStop drives the inner TextBox, both here and whenever it changes
        ' later.
        Me.TextBox.TabStop = Me.TabStop

        RaiseEvent E_SetUp()

    End Sub

    Private Sub ET_C_TextBox_TabStopChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.TabStopChanged
        Me.TextBox.TabStop = Me.TabStop
    End Sub

    ''' <summary>
    ''' Validating can be re-entered if a message box shown during validation moves focus. While
    ''' this flag is True, the nested call returns at once. It is cleared when the handler ends,
    ''' whether normally or through an exception.
    ''' </summary>
    Private lYetValidating As Boolean ' If True indica que esta func ion ya est  ejecutandose, para que en el caso de que se salte de control actual en un mensaje de error del tipo MsgBox no pete por def validar el control en el que nos encontramos
    ''' <summary>
    ''' Runs when focus leaves. It normalizes the text, checks duplicates, lets E_ControlValid veto,
    ''' then commits or cancels. Setting e.Cancel keeps focus in the control.
    ''' </summary>
    Private Sub ET_C_TextBox_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        If lYetValidating Then Exit Sub

        lYetValidating = True
        Try

        Dim cActualControlText As String
        Dim nNumber As Decimal = 0
        Dim oNewValue As Object = Nothing

        cActualControlText = Me.TextBox.Text.Trim
        cActualControlText = M_RemoveDoubleSpaces(cActualControlText)

        ' Any nonzero P_CleanValue counts as True, and the same value is passed as the cleaning
        ' mode.
        If Me.P_CleanValue Then
            cActualControlText = M_CleanValue(cActualControlText, Me.P_CleanValue)
        End If

        Select Case Me.P_Format
            Case 4 ' Número sin separadores de miles
                ' Numeric formats store the parsed Decimal as the new value and redisplay it with
                ' P_Decimals digits through M_NumberToString.
                nNumber = M_StringToNumber(cActualControlText)
                oNewValue = nNumber
                cActualControlText = M_NumberToString(CDbl(nNumber), Me.P_Decimals, Me.P_Format)
            Case 5 ' Número con separadores
                nNumber = M_StringToNumber(cActualControlText)
                oNewValue = nNumber
                cActualControlText = M_NumberToString(CDbl(nNumber), Me.P_Decimals, Me.P_Format)
            Case 6 ' Subcuenta contable
                ' A dot pads the account with zeros to ten characters. For example, "43.1" has
                ' length 4, so the dot becomes 7 zeros, giving "4300000001". This happens only
                ' while the text is shorter than P_MaxLength.
                If Me.P_MaxLength > cActualControlText.Length Then
                    If cActualControlText.Contains(".") Then
                        cActualControlText = cActualControlText.Replace(".", New String("0"c, 10 - cActualControlText.Length + 1))
                    End If
                End If
            Case 8 ' @ mail
                Try
                    ' MailAddress throws on malformed input, and that case blanks the text instead
                    ' of rejecting the field.
                    Dim oMailAddress As New MailAddress(cActualControlText)
                Catch ex As Exception
                    cActualControlText = String.Empty
                End Try
        End Select

        ' Non-numeric formats commit the normalized text itself.
        If oNewValue Is Nothing Then
            oNewValue = cActualControlText
        End If

        ' si de verdad cambio de valor el original al modificar, ya que puede perder valores originales que no visualizamos en su parte de decimales
        If Me.P_CurrentValue IsNot Nothing AndAlso Not Me.P_CurrentValue.ToString.Equals(oNewValue.ToString) Then

            ' Si se ha modificado el control tratamos de grabarlo:

            ' Si el control no admite duplicados chekeamos que no existe ya el valor que figura en el mismo
            If Not String.IsNullOrEmpty(cActualControlText) AndAlso Not Me.P_AllowDuplicates Then
                ' Counts rows that have the same field value but a different key. The key column
                ' is taken as the first column of the same-named table in the form's DataSet.
                Dim cSQLSentence As String
                Dim cTableName As String = Me.P_DbTable
                Dim cFieldName As String = Me.P_DBField
                If Not String.IsNullOrEmpty(cTableName) Then
                    Dim nTableIdx As Integer
                    Dim nResult As Integer
                    Dim oForm As ET_F_BaseClass = CType(Me.ParentForm, ET_F_BaseClass)
                    nTableIdx = CType(oForm.P_Data, DataSet).Tables.IndexOf(cTableName)
                    If nTableIdx > -1 Then
                        Dim cDbId As String = CType(oForm.P_Data, DataSet).Tables(nTableIdx).Columns(0).ColumnName
                        cSQLSentence = String.Concat("select count(*) as n_cnt from ", Me.P_DbTable, " where ", cDbId, " <> @pDbId")
                        cSQLSentence = String.Concat(cSQLSentence, " and ", Me.P_DBField, " = @pValue")
                        Dim oValueParam As SqlParameter
                        ' Numeric formats compare the parsed number, and other formats compare the
                        ' cleaned text.
                        If Me.P_Format = 4 OrElse Me.P_Format = 5 Then
                            oValueParam = New SqlParameter("@pValue", oNewValue)
                        Else
                            oValueParam = New SqlParameter("@pValue", cActualControlText)
                        End If
                        Dim oParams() As SqlParameter = {New SqlParameter("@pDbId", Me.P_DBId), oValueParam}
                        ' A count above zero means another record already holds this value. The
                        ' user is shown a message, the displayed text reverts to the committed
                        ' value, and validation is cancelled.
                        Dim oDbTmpTable As DataTable = oForm.M_DBSQLExec(cSQLSentence, "_SYS_TMP_CUR", False, False, oParams)
                        nResult = CInt(oDbTmpTable.Rows(0).Item(0))
                        oDbTmpTable = Nothing
                        If nResult > 0 Then 'Ya existe el elemento en la tabla y el dato no es duplicable
                            TormeLioMsg.M_WinControlsMsg(32, cActualControlText.ToUpper, "")
                            If Me.P_Format = 4 OrElse Me.P_Format = 5 Then
                                Me.TextBox.Text = M_NumberToString(CDbl(Me.P_CurrentValue), Me.P_Decimals, Me.P_Format)
                            Else
                                Me.TextBox.Text = Me.P_CurrentValue.ToString
                            End If
                            e.Cancel = True
                        End If
                    End If
                End If
            End If

            If Not e.Cancel Then
                ' Si todo Ok aseguramos que el control siempre es válido:
                Me.P_ValidOk = True
                RaiseEvent E_ControlValid(oNewValue, cActualControlText, Me)
                ' si el digitador no avisa con P_ValidOk = True, salimos sin aceptar el valor
                If Not Me.P_ValidOk Then
                    If Me.P_Format = 4 OrElse Me.P_Format = 5 Then
                        Me.TextBox.Text = M_NumberToString(CDbl(Me.P_CurrentValue), Me.P_Decimals, Me.P_Format)
                    Else
                        Me.TextBox.Text = Me.P_CurrentValue.ToString
                    End If
                    e.Cancel = True
                End If
                If Not e.Cancel Then
                    Me.TextBox.Text = cActualControlText
                    ' Commits through the base class using the value and text as possibly
                    ' rewritten by E_ControlValid handlers.
                    Me.M_ControlValidOk(oNewValue, Me.P_Format, Me.P_Decimals, Me.P_IgnoreUpdates)
                End If
            End If

        Else
            ' Si no hubo cambios actualizamos el contenido del control por si a contenido a cambiar el formato:
            Me.TextBox.Text = cActualControlText
        End If

        Finally
            ' Cleared in Finally so an exception cannot leave later validations permanently
            ' skipped.
            lYetValidating = False
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Seeds the default by format: numbers get 0 in place of Nothing or strings, and others get a
    ''' string. It then sets P_CurrentValue, registers the control and loads the initial value into
    ''' the text box.
    ''' </summary>
    Public Overrides Sub M_InitializeControl()
        Dim oActualValue As Object
        Dim cTextValue As String
        Dim bWasEnabled As Boolean

        Select Case Me.P_Format
            Case 4, 5
                If Me.P_DefaultValue Is Nothing OrElse Me.P_DefaultValue.GetType Is GetType(String) Then
                    Me.P_DefaultValue = 0
                End If
            Case Else
                If Me.P_DefaultValue Is Nothing Then
                    Me.P_DefaultValue = String.Empty
                ElseIf Not Me.P_DefaultValue.GetType Is GetType(String) Then
                    Me.P_DefaultValue = Me.P_DefaultValue.ToString
                End If
        End Select

        Me.P_CurrentValue = Me.P_DefaultValue
        Me.M_RegisterControl()

        ' Recuperamos el valor incial de la variable
        oActualValue = Me.M_GetMyInitialValue()

        ' Por si queremos escribir y no está abierto en edición, lo abrimos temporalmente
        ' de este modo se produce el valor, ya que el control ha de estar activo para permitir el acceso al contenido de BrisaNex
        bWasEnabled = Me.P_Enabled
        ' Enabled temporarily because the disabled guard in TextChanged would otherwise overwrite
        ' the loaded text with P_CurrentValue.
        If Not bWasEnabled Then
            Me.P_Enabled = True
        End If

        cTextValue = oActualValue.ToString

        If Me.P_Format = 4 OrElse Me.P_Format = 5 Then
            ' An empty stored value is shown as a formatted zero rather than failing the CDbl
            ' conversion.
            If String.IsNullOrEmpty(oActualValue.ToString) Then
                oActualValue = 0
            End If
            cTextValue = M_NumberToString(CDbl(oActualValue), Me.P_Decimals, Me.P_Format)
        End If
        Me.TextBox.Text = cTextValue

        If Not bWasEnabled Then
            Me.P_Enabled = bWasEnabled
        End If

        ' si tenemos maxlength distinto de 0 indicamos la máxima longitud al control:
        If Me.P_MaxLength Then
            Me.TextBox.MaxLength = Me.P_MaxLength
        End If

    End Sub

    ''' <summary>
    ''' Returns an empty string when saving may proceed. Otherwise it returns
    ''' P_NoSaveIfEmptyCaption, or the control's Name if no caption is set, so the caller can name
    ''' the missing field.
    ''' </summary>
    Public Overrides Function M_OkToSave() As String

        Dim bResult As Boolean = True
        If Me.P_NoSaveIfEmpty Then
            If String.IsNullOrEmpty(Me.TextBox.Text) Then
                bResult = False
            Else
                ' For numeric formats a value of zero counts as empty. For example, "0,00" blocks
                ' the save just like blank text.
                If Me.P_Format = 4 OrElse Me.P_Format = 5 Then
                    Dim nNumero As Double = CDbl(M_StringToNumber(Me.TextBox.Text))
                    If nNumero = 0.0 Then bResult = False
                End If
            End If
        End If

        If Not bResult Then
            If String.IsNullOrEmpty(Me.P_NoSaveIfEmptyCaption) Then
                Return Me.Name
            Else
                Return Me.P_NoSaveIfEmptyCaption
            End If
        Else
            Return String.Empty
        End If

    End Function

    Public Function M_GetValue() As Object
        Return Me.P_CurrentValue
    End Function

    ''' <summary>
    ''' Formats the value the same way the typing filters would, writes it while temporarily
    ''' enabled, and commits through M_ControlValidOk. lNoRaiseUpdated is passed through to that
    ''' commit.
    ''' </summary>
    Public Sub M_SetValue(ByVal oValue As Object, Optional ByVal lNoRaiseUpdated As Boolean = False)
        Dim bEnabled As Boolean = Me.P_Enabled
        Dim nNumero As Double = 0
        If Not bEnabled Then
            Me.P_Enabled = True
        End If

        Dim cStringValue As String
        Select Case P_Format
            Case 1
                cStringValue = oValue.ToString.ToUpper
            Case 2
                cStringValue = oValue.ToString.ToLower
            Case 3
                cStringValue = ET_C_Funciones.M_ProperCase(oValue.ToString)
            Case 4
                cStringValue = oValue.ToString
                nNumero = CDbl(M_StringToNumber(cStringValue))
                cStringValue = M_NumberToString(nNumero, Me.P_Decimals, Me.P_Format)
            Case 5
                cStringValue = oValue.ToString
                nNumero = CDbl(M_StringToNumber(cStringValue))
                cStringValue = M_NumberToString(nNumero, Me.P_Decimals, 5)
            Case Else
                cStringValue = oValue.ToString
        End Select
        Me.TextBox.Text = cStringValue
        ' Only numeric formats pass their format and decimals to the commit; all others use format
        ' 0 with 2 decimals.
        If P_Format = 4 OrElse P_Format = 5 Then
            Me.M_ControlValidOk(oValue, Me.P_Format, Me.P_Decimals, lNoRaiseUpdated)
        Else
            Me.M_ControlValidOk(oValue, 0, 2, lNoRaiseUpdated)
        End If


        If Not bEnabled Then
            Me.P_Enabled = bEnabled
        End If
    End Sub

    ''' <summary>
    ''' Copy and paste shortcuts handled by _CopyPasteKeys are consumed by returning True; every
    ''' other key goes to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If Not ET_C_Funciones._CopyPasteKeys(Me.TextBox, msg, keyData) Then
            Return MyBase.ProcessCmdKey(msg, keyData)
        Else
            Return True
        End If
    End Function

End Class
