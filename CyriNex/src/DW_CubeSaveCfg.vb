' Saves the state of the parent DW_Cube form as a row in DW_CUBECFG, either as a new named
' configuration (rdo_1) or over the configuration the parent has loaded (rdo_2). Setup reads the
' cube and configuration ids from the parent and fills in the name, owner and shared flag. Ok
' checks the input, opens or adds the row, copies the parent's SQL, filter, titles and settings
' into it, and saves. Both handlers cast P_ParentForm to DW_Cube, so this dialog only works with
' that parent.
Option Strict Off
Option Explicit On

Imports QuaneDex
Imports TormeLio
Imports BrisaNex

Public Class DW_CubeSaveCfg
    Inherits QuaneDex.ET_F_BaseClass
    Private _CubeId As Integer
    ''' <summary>
    ''' Id of the loaded configuration, where 0 means none is loaded; after a save it holds the
    ''' saved row's id.
    ''' </summary>
    Private _CubeCfg As Integer
    Private _UserId As Integer
    ''' <summary>
    ''' Set by the caller and stored as dwc_orig; titles and settings are copied from the parent
    ''' only when it is 0, otherwise those columns are saved empty.
    ''' </summary>
    Public N_Origen As Integer = 0


    Private Sub cmd_Cancel_E_Click() Handles cmd_Cancel.E_Click
        Me.Dispose()
    End Sub
    Private Sub cmd_Ok_E_Click() Handles cmd_Ok.E_Click
        Dim S_Nombre As String = txt_Nombre.M_GetValue.ToString.Trim
        Dim S_Q As String

        ' The name is trimmed first, so a name made only of spaces is also rejected with message
        ' 106.
        If String.IsNullOrEmpty(S_Nombre) Then
            Pregunta(106, New String() {}, P_App.P_ETLanguage)
            Exit Sub
        End If
        Dim N_Cuantos As Integer
        If rdo_1.Checked Then
            ' Names must be unique per current user and cube, and quotes are doubled.
            S_Q = "select count(*) as cuantos from DW_CUBECFG where dwc_syu_id=" & P_App.P_App_UsrCfg.P_UsrId.ToString _
                & " and dwc_dwo_id=" & _CubeId.ToString _
                & " and dwc_name='" & S_Nombre.Replace("'", "''") & "'"
            N_Cuantos = CInt(P_Data.M_DBSQLExec(S_Q, "SQLRESULT", False, True, Nothing).Rows(0)(0))
            M_DBClose("SQLRESULT")
            If N_Cuantos > 0 Then
                Pregunta(107, New String() {}, P_App.P_ETLanguage)
                Exit Sub
            End If
        Else
            ' Overwriting needs a loaded configuration; setup already disables rdo_2 when _CubeCfg
            ' is 0.
            If _CubeCfg = 0 Then
                MessageBox.Show("No se ha cargado ninguna plantilla", P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If
        If rdo_1.Checked Then
            M_DBCreate("DW_CubeCFG")
        Else
            M_DBCreate("DW_CubeCFG", _CubeCfg)
        End If
        Dim Dt As DataTable = P_Data.Tables("DW_CUBECFG")
        ' If the row set is empty after M_DBCreate, one row is appended, so Rows(0) below exists
        ' in both modes.
        If Dt.Rows.Count = 0 Then
            M_DBAppend("DW_CUBECFG")
        End If
        ' The first column of the row is taken as the configuration id.
        _CubeCfg = CInt(Dt.Rows(0)(0))
        'DAtos del Cubo
        Dim S_Datos As String = String.Empty
        Dim S_Titulo As String = String.Empty
        Dim S_SubTitulo As String = String.Empty
        Dim Fr As DW_Cube = DirectCast(P_ParentForm, DW_Cube)
        Dim S_Sql As String = Fr.P_CubeSQL.ToString()
        Dim S_Filtro As String = Fr.P_Parameters(0).ToString
        If N_Origen = 0 Then
            S_Titulo = Fr.txt_Title.Text.ToString()
            S_SubTitulo = Fr.txt_SubTitle.Text.ToString()
            Dim S_Etiq As String = String.Empty
            S_Datos = Fr.SaveSettings()
        End If
        Fr = Nothing
        ' Single quotes are stored as '|', so name='X' is written as name=|X|.
        S_Sql = S_Sql.Replace("'", "|")
        With Dt.Rows(0)
            .Item("dwc_dwo_id") = _CubeId
            ' A new configuration belongs to the current user, while overwriting keeps the owner
            ' read in setup.
            .Item("dwc_syu_id") = If(rdo_1.Checked, P_App.P_App_UsrCfg.P_UsrId, _UserId)
            .Item("dwc_name") = S_Nombre
            .Item("dwc_gen") = chk_General.M_GetValue()
            .Item("dwc_data") = S_Datos
            .Item("dwc_sql") = S_Sql
            .Item("dwc_filter") = S_Filtro
            .Item("dwc_title1") = S_Titulo
            .Item("dwc_title2") = S_SubTitulo
            .Item("dwc_orig") = N_Origen
            .Item("Q_Updated") = True
        End With

        M_DBSave(False)

    End Sub

    Private Sub DW_CubeSaveCfg_E_SetUp() Handles Me.E_SetUp
        rdo_1.BackColor = ET_C_Label1.BackColor
        rdo_1.ForeColor = ET_C_Label1.ForeColor
        rdo_2.BackColor = ET_C_Label1.BackColor
        rdo_2.ForeColor = ET_C_Label1.ForeColor
        Dim Fr As DW_Cube = DirectCast(P_ParentForm, DW_Cube)
        _CubeCfg = Fr.P_CubeCfg
        _CubeId = Fr.P_CubeId
        Dim S_Q As String
        Dim S_Nombre As String = String.Empty
        Dim N_User As Integer = P_App.P_App_UsrCfg.P_UsrId
        Dim N_Gen As Integer = 0
        ' With no loaded configuration only a new one can be saved, so the name starts empty.
        If _CubeCfg = 0 Then
            rdo_2.Enabled = False
        Else
            S_Q = "select dwc_name, dwc_syu_id, dwc_gen from DW_CUBECFG where dwc_id = " & _CubeCfg.ToString
            Dim Dt As DataTable = M_DBSQLExec(S_Q, "SQLRESULT", False, True, Nothing)
            If Dt.Rows.Count > 0 Then
                S_Nombre = Dt.Rows(0)(0).ToString
                ' The owner is kept from the loaded row, and _UserId is written as dwc_syu_id on
                ' update.
                N_User = CInt(Dt.Rows(0)(1))
                N_Gen = CInt(Dt.Rows(0)(2))
            End If
            Dt = Nothing
            M_DBClose("SQLRESULT")
        End If
        ' When nothing was loaded or the id matched no row, the owner falls back to the current
        ' user.
        _UserId = N_User
        txt_Nombre.M_SetValue(S_Nombre, False)
        ' The shared box starts with the loaded configuration's flag, unchecked otherwise.
        chk_General.M_SetValue(N_Gen, False)

    End Sub

End Class
