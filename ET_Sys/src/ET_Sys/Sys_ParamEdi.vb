' Builds a parameter editing form at run time from the Sys_ParamEdit rows that belong to the
' record being edited (P_DBId), and binds it to a row of Sys_Parameters. E_Load works out whether
' the user may write and reads the control definitions. It then sends each row, by its spe_contrl
' name, to an Add_ method that adds a caption label and a bound input control. The ControlAdded
' handler stacks every added control below the previous one, using the shared fields n_x, n_y and
' n_taborder. A fixed description label and edit box come last. E_SetUp flags a blank parameter
' row as updated, and E_OkToSave walks the controls in the order they were added to compose a
' readable summary into spr_resume.
Imports System
Imports System.Linq
#If TargetDef <> "Web" Then
Imports System.Windows.Forms
Imports QuaneDex
Imports TormeLio
#End If
Imports BrisaNex
Imports System.Data.SqlClient

Namespace ET_Sys
Partial Public Class Sys_ParamEdi
    Inherits ET_F_Edit

#Region "Variables privadas"
    ''' <summary>
    ''' Layout cursor and next tab index, reset in E_Load and advanced by the ControlAdded handler
    ''' as each generated control arrives.
    ''' </summary>
    Private n_x As Integer
    Private n_y As Integer
    Private n_taborder As Integer
    ''' <summary>
    ''' Stays False until E_Load starts generating controls, so controls created by
    ''' InitializeComponent keep their designer positions.
    ''' </summary>
    Private l_StartConfig As Boolean
    ''' <summary>
    ''' Copied into P_Enabled of every generated control, so a user without write permission gets a
    ''' read-only form.
    ''' </summary>
    Private esModificable As Boolean
#End Region

#Region "Constructor"
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub
#End Region

#Region "Controles"
    ''' <summary>
    ''' Stacks controls in one column 5 pixels apart and grows the form to fit. Example: with n_y =
    ''' 10, a control 20 high is placed at (10, 10), n_y becomes 35 and the form height 85. Labels
    ''' receive no tab index, so tabbing visits only input controls, in creation order.
    ''' </summary>
    Private Sub Sys_ParamEdi_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs) Handles MyBase.ControlAdded
        If Not l_StartConfig Then
            Exit Sub
        End If
        With e.Control
            .Location = New Point(n_x, n_y)
            n_y += .Height + 5
            Me.Height = n_y + 50
            If e.Control.GetType IsNot GetType(ET_C_Label) Then
                .TabIndex = n_taborder
                n_taborder += 1
            End If
        End With
    End Sub
#End Region

#Region "Eventos del formulario"

    Private Sub Sys_ParamEdi_E_Load() Handles Me.E_Load

        Dim edit As ET_F_BaseClass
        ' The hosting form's security rule decides editability; when there is no host form or no
        ' rule, the controls stay editable.
        edit = Me.FindForm()

        'Permisos del usuario
        If Not edit Is Nothing AndAlso Not edit.P_SecurityRule Is Nothing Then
            If edit.P_SecurityRule.write = False Then
                esModificable = False
            Else
                esModificable = True
            End If
        Else
            esModificable = True
        End If

        'Se inicializan las variables para la colocación de los controles
        n_x = 10
        n_y = 10
        n_taborder = 0
        ' Must be set before the first Controls.Add, otherwise the handler would leave every new
        ' control at its default location.
        l_StartConfig = True

        ' Recuperar los controles de la tabla Sys_ParamEdit
        Me.M_DBSQLExec("select * from Sys_ParamEdit where spe_spr_id = @spe_spr_id", "T_CONTROLS", False, True, New SqlParameter() {New SqlParameter("@spe_spr_id", Me.P_DBId)})

        'Para cada uno de los registros de la tabla Sys_ParamEdit hay que añadir un control al formulario
        For Each oRow As DataRow In Me.P_Data.Tables("T_CONTROLS").Rows

            ' TrimEnd removes trailing padding from the stored name; a name that matches no Case
            ' below is skipped and that row gets no control.
            Dim NombreTipoControl As String = oRow.Item("spe_contrl").ToString.TrimEnd()

            Select Case NombreTipoControl
                Case "ET_C_Subcta"
                    Add_ET_C_Subcta(oRow)
                Case "ET_C_TextBox"
                    Add_ET_C_TextBox(oRow)
                Case "ET_C_DBTextBox"
                    Add_ET_C_DBTextBox(oRow)
                Case "ET_C_Rdo"
                    Add_ET_C_Rdo(oRow)
                Case "ET_C_CboTab"
                    Add_ET_C_CboTab(oRow)
                Case "ET_C_CheckBox"
                    Add_ET_C_CheckBox(oRow)
            End Select

        Next

        ' The definitions are only needed while building the controls, so their table is released
        ' here.
        Me.M_DBClose("T_CONTROLS")

        'Añadimos un control para la descripción del parámetro general
        Add_Descripcion()

        ' E_SetUp and E_OkToSave both read row 0 of the table with this name.
        Me.P_DbTable = "Sys_Parameters"

        'Seguridad
        Me.P_SecurityId = 807

    End Sub

    ''' <summary>
    ''' Account picker: a label, then an extended box bound to spe_field that looks up ACC_ACCOUNT
    ''' by acc_id and shows code and name.
    ''' </summary>
    Private Sub Add_ET_C_Subcta(ByVal oRow As DataRow)

        Add_ET_C_Label(oRow)

        Dim oCtrl_DBTextFieldExtended As New ET_C_DBTextBoxExtended
        With oCtrl_DBTextFieldExtended
            .Width = Me.Width - 40
            .P_NoSaveIfEmpty = oRow.Item("spe_NoEmpt")
            .P_NoSaveIfEmptyCaption = oRow.Item("spe_label").ToString()
            .P_DBField = oRow.Item("spe_field").ToString.TrimEnd()
            .P_MaxLength = 10
            .P_MaxLengthExtended = 100
            .P_SourceTable = "ACC_ACCOUNT"
            .P_SourceFieldHeaders() = {"Cuenta", "Descripción"}
            .P_SourceFieldID = "acc_id"
            .P_SourceFields() = {"acc_code", "acc_name"}
            ' New Integer(5) creates six widths, all zero.
            .P_GrdColumnWidths = New Integer(5) {}
            .P_LeftPanelWidth = 82
            .P_Enabled = esModificable
        End With

        Me.Controls.Add(oCtrl_DBTextFieldExtended)

    End Sub

    Private Sub Add_ET_C_Label(ByVal oRow As DataRow)

        ' An empty label column adds no caption, so E_OkToSave also adds no "name:" prefix before
        ' that control's value.
        If Not String.IsNullOrEmpty(oRow.Item("spe_label").ToString) Then

            Dim oCtrl_Label As New ET_C_Label
            With oCtrl_Label
                .P_Text = oRow.Item("spe_label").ToString.TrimEnd()
                .AutoSize = True
                .TabStop = False
            End With

            Me.Controls.Add(oCtrl_Label)

        End If

    End Sub

    Private Sub Add_ET_C_TextBox(ByVal oRow As DataRow)

        Add_ET_C_Label(oRow)

        ' Controles tipo ET_C_TextBox
        Dim oCtrl_TextBox As New ET_C_TextBox
        With oCtrl_TextBox
            .P_NoSaveIfEmpty = oRow.Item("spe_NoEmpt")
            .P_NoSaveIfEmptyCaption = oRow.Item("spe_label").ToString()
            .P_DBField = oRow.Item("spe_field").ToString.TrimEnd()

            Dim sDBField As String
            sDBField = .P_DBField.TrimEnd.ToLower
            ' Only the spr_int and spr_char fields get special formatting; any other field keeps
            ' the text box defaults.
            Select Case sDBField
                Case "spr_int"
                    .P_Format = 4
                    .P_Decimals = 0
                Case "spr_char"
                    .P_MaxLength = 254
            End Select

            .P_Enabled = esModificable
        End With

        Me.Controls.Add(oCtrl_TextBox)

    End Sub

    Private Sub Add_ET_C_DBTextBox(ByVal oRow As DataRow)

        Add_ET_C_Label(oRow)

        ' Controles tipo ET_C_DBTextBox
        Dim sSourceFromWhere As String 'Origen de datos
        Dim sDBField As String 'Nombre del campo (es lo mismo para el campo clave y el primer parámetro del campo origen de datos)
        Dim sSourceFilter As String 'Filtro del origen de datos 
        Dim sSourceFields As String 'Contiene todos los campos de la tabla origen de datos

        ' spe_data holds a select statement whose first column is the key and whose other columns
        ' are displayed. Example: "select acc_id, acc_code, acc_name from acc_account where
        ' acc_type=1" is lowercased, and the text before "from", with spaces removed, becomes
        ' "acc_id,acc_code,acc_name".
        sSourceFields = oRow.Item("spe_data").ToString.ToLower()
        sSourceFields = sSourceFields.Split(New String() {"select", "from"}, StringSplitOptions.RemoveEmptyEntries)(0)
        sSourceFields = sSourceFields.Replace(" ", "")
        sDBField = sSourceFields.Split(New String() {"", ","}, StringSplitOptions.RemoveEmptyEntries)(0)
        ' Removing the key name and then the leading comma leaves "acc_code,acc_name" in the
        ' example, which is split into the displayed fields.
        sSourceFields = sSourceFields.Remove(sSourceFields.IndexOf(sDBField), sDBField.Length)
        sSourceFields = sSourceFields.Substring(1)

        ' Se obtienen los campos restantes de la tabla origen de datos
        Dim oSourceFields = sSourceFields.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)

        ' Element 1 of a split on "from" and "where" is the text between them, e.g. " acc_account
        ' " with its spaces kept; without a where clause it is everything after "from".
        sSourceFromWhere = oRow.Item("spe_data").ToString.ToLower().Split(New String() {"from", "where"}, StringSplitOptions.RemoveEmptyEntries)(1)
        sSourceFilter = ""
        If oRow.Item("spe_data").ToString.ToLower().Contains("where") Then
            ' Everything after "where", e.g. " acc_type=1", becomes the source filter; the filter
            ' stays empty when there is no where clause.
            sSourceFilter = oRow.Item("spe_data").ToString.ToLower().Split(New String() {"where"}, StringSplitOptions.RemoveEmptyEntries)(1)
        End If

        Dim oCtrl_DBTextBox = New ET_C_DBTextBox()
        With oCtrl_DBTextBox
            .P_NoSaveIfEmpty = oRow.Item("spe_NoEmpt")
            .P_NoSaveIfEmptyCaption = oRow.Item("spe_label").ToString()

            .P_SourceTable = sSourceFromWhere
            .P_SourceFields = oSourceFields
            .P_SourceFilter = sSourceFilter
            .P_SourceFieldID = sDBField

            .P_DBField = oRow.Item("spe_field").ToString.TrimEnd()
            .P_Enabled = esModificable
        End With

        Me.Controls.Add(oCtrl_DBTextBox)

    End Sub

    Private Sub Add_ET_C_Rdo(ByVal oRow As DataRow)

        Dim oCtrl_Rdo As ET_C_Rdo

        Add_ET_C_Label(oRow)

        ' Controles tipo ET_C_Rdo
        oCtrl_Rdo = New ET_C_Rdo
        With oCtrl_Rdo
            .P_NoSaveIfEmpty = oRow.Item("spe_NoEmpt")
            .P_NoSaveIfEmptyCaption = oRow.Item("spe_label").ToString()

            .P_DbField = oRow.Item("spe_field").ToString.TrimEnd()

            ' spe_data is a comma-separated list of option captions; with fewer than four, e.g.
            ' "Si,No", the options are laid out horizontally in a control 30 pixels high.
            .P_Text = oRow.Item("spe_data").ToString.Split(","c)

            'Se ajusta el tamaño
            If .P_Text.Length < 4 Then
                .P_Direction = Windows.Forms.Orientation.Horizontal
                .Height = 30
            End If

            .P_Enabled = esModificable
        End With

        Me.Controls.Add(oCtrl_Rdo)


    End Sub

    Private Sub Add_ET_C_CboTab(ByVal oRow As DataRow)

        Add_ET_C_Label(oRow)

        ' Controles tipo ET_C_CboTab
        Dim oCtrl_CboTab = New ET_C_CboTab()
        With oCtrl_CboTab
            .P_NoSaveIfEmpty = oRow.Item("spe_NoEmpt")
            .P_NoSaveIfEmptyCaption = oRow.Item("spe_label").ToString()
            .P_DBField = oRow.Item("spe_field").ToString.TrimEnd()
            ' spe_data must hold an integer for this control type; CInt throws on non-numeric
            ' text.
            .P_SourceTab = CInt(oRow.Item("spe_data"))
            .P_Enabled = esModificable
        End With

        Me.Controls.Add(oCtrl_CboTab)

    End Sub

    Private Sub Add_ET_C_CheckBox(ByVal oRow As DataRow)

        Dim oCtrl_CheckBox As ET_C_CheckBox

        ' The check box shows spe_label as its own caption, so no separate label is added, and
        ' E_OkToSave records it only as Si or No.
        oCtrl_CheckBox = New ET_C_CheckBox
        With oCtrl_CheckBox
            .P_Text = oRow.Item("spe_label").ToString()
            .P_NoSaveIfEmpty = oRow.Item("spe_NoEmpt")
            .P_NoSaveIfEmptyCaption = oRow.Item("spe_label").ToString()

            .P_DBField = oRow.Item("spe_field").ToString.TrimEnd()

            .AutoSize = True
            .P_Enabled = esModificable
        End With
        Me.Controls.Add(oCtrl_CheckBox)

    End Sub

    Private Sub Add_Descripcion()

        ' Controles tipo ET_C_Label
        n_y += 20
        Dim oCtrl_LabelDescri As New ET_C_Label
        ' E_OkToSave recognises the description controls by these names and leaves them out of the
        ' summary.
        oCtrl_LabelDescri.Name = "Lbl_Descri"
        oCtrl_LabelDescri.P_Text = "Descripción del parámetro general"
        oCtrl_LabelDescri.AutoSize = True
        oCtrl_LabelDescri.TabStop = False
        Me.Controls.Add(oCtrl_LabelDescri)

        ' Controles tipo ET_C_EditBox
        Dim oCtrl_EditBoxDescri As New ET_C_EditBox
        oCtrl_EditBoxDescri.Name = "Txt_Descri"
        oCtrl_EditBoxDescri.P_DBField = "spr_descri"
        oCtrl_EditBoxDescri.P_Enabled = False
        oCtrl_EditBoxDescri.Width = Me.Width - 40
        oCtrl_EditBoxDescri.P_Enabled = esModificable
        Me.Controls.Add(oCtrl_EditBoxDescri)

    End Sub

    Private Sub Sys_ParamEdi_E_SetUp() Handles Me.E_SetUp
        With Me.P_Data.Tables(Me.P_DbTable).Rows(0)
            ' A row with spr_int equal to 0 and an empty spr_char counts as blank and is marked as
            ' updated.
            If CInt(.Item("spr_int")) = 0 AndAlso String.IsNullOrEmpty(.Item("spr_char").ToString) Then
                Me.P_Updated = True
            End If
        End With
    End Sub

    ' Cuando se va a confirmar la actualización del registro controlar que se hayan rellenado
    ' los controles obligatorios
    Private Sub Sys_ParamEdi_E_OkToSave() Handles Me.E_OkToSave
        Dim Condition As String = ""
        Dim NombreLabel As String
        Dim oSubCta As ET_C_DBTextBoxExtended
        Dim oRdo As ET_C_Rdo
        Dim oTextBox As ET_C_TextBox
        Dim oCboTab As ET_C_CboTab
        Dim oCboDBTextBox As ET_C_DBTextBox
        Dim oCheckBox As ET_C_CheckBox

        ' Controls are visited in the order they were added, so each label's prefix comes just
        ' before the value of the control created after it. GetType Is matches exact types only.
        For Each oControl As System.Windows.Forms.Control In Me.Controls

            'Añade el nombre del label 
            If oControl.GetType Is GetType(ET_C_Label) AndAlso oControl.Name <> "Lbl_Descri" Then
                NombreLabel = CType(oControl, ET_C_Label).P_Text.Trim()
                If NombreLabel.Contains(" ") Then
                    ' Only the label's first word is kept, e.g. "Cuenta contable" becomes
                    ' "Cuenta".
                    NombreLabel = NombreLabel.Substring(0, NombreLabel.IndexOf(" "))
                End If
                Condition = Condition & "," & NombreLabel & ": "
            End If

            'Añade el valor del campo subcuenta
            If oControl.GetType Is GetType(ET_C_DBTextBoxExtended) Then
                oSubCta = CType(oControl, ET_C_DBTextBoxExtended)
                ' Adds the code in parentheses and then the name, e.g. "(4300) Clientes".
                Condition = Condition & "(" & oSubCta.P_CurrentText & ") " & oSubCta.P_CurrentTextExtended
            End If

            'Añade el valor del radio
            If oControl.GetType Is GetType(ET_C_Rdo) Then
                oRdo = CType(oControl, ET_C_Rdo)
                Condition &= oRdo.ToString
            End If

            'Añade el valor del textbox 
            If oControl.GetType Is GetType(ET_C_TextBox) AndAlso oControl.Name <> "Txt_Descri" Then
                oTextBox = CType(oControl, ET_C_TextBox)
                If Not String.IsNullOrEmpty(oTextBox.P_DBField) AndAlso oTextBox.P_DBField <> "spr_descri" Then
                    Condition &= oTextBox.TextBox.Text
                End If
            End If


            'Añade el código de la tabla relacionada
            If oControl.GetType Is GetType(ET_C_CboTab) Then
                oCboTab = CType(oControl, ET_C_CboTab)
                Condition &= oCboTab.P_CurrentText
            End If


            If oControl.GetType Is GetType(ET_C_DBTextBox) Then
                oCboDBTextBox = CType(oControl, ET_C_DBTextBox)
                Condition &= oCboDBTextBox.P_CurrentText
            End If

            'Añade el valor del check box
            If oControl.GetType Is GetType(ET_C_CheckBox) Then
                oCheckBox = CType(oControl, ET_C_CheckBox)
                ' M_GetValue equal to 1 maps to "Si" and any other value to "No"; IIf returns
                ' Object, hence the ToString.
                Condition = Condition & "," & IIf(oCheckBox.M_GetValue() = 1, "Si", "No").ToString()
            End If

        Next

        'Quita el primer caracter ",", si es que existe
        If Not String.IsNullOrEmpty(Condition) AndAlso Condition.StartsWith(",") Then
            ' Each label and check box part starts with a comma, so the first one is dropped:
            ' ",Cuenta: (4300) Clientes,Si" becomes "Cuenta: (4300) Clientes,Si".
            Condition = Condition.Substring(1)
        End If

        ' The summary is written into the edited row, so it is stored together with the parameter
        ' values.
        Me.P_Data.Tables(Me.P_DbTable).Rows(0)("spr_resume") = Condition

    End Sub

#End Region

End Class
End Namespace
