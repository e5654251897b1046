' Lets the user view and change twelve interface colors, each held as the BackColor of a ctn_
' swatch control, even for foreground colors. On setup, ColoresObjetos paints the swatches from
' the first row of P_Data's first table, where each color is stored as a Win32 integer. The two
' buttons overwrite that row from another SYS_USER record and then repaint the swatches and the
' form. On save, the swatch colors go back into the row and into ET_UsrCfg, and the application
' colors are refreshed.
Imports System.Data.SqlClient
Imports QuaneDex
Imports TormeLio
Imports BrisaNex
Imports ET_SysCfg

Namespace ET_Sys
Public Class Sys_Colors
    Inherits ET_F_Edit

    ''' <summary>
    ''' Runs when the base edit form saves: it converts each swatch color with
    ''' ColorTranslator.ToWin32, which packs it as 0x00BBGGRR (Color.Red becomes 255). It also sets
    ''' Q_Updated so the row counts as changed.
    ''' </summary>
    Private Sub Sys_Colors_E_OkToSave() Handles MyBase.E_OkToSave
        With P_Data.Tables(0).Rows(0)
            .Item("syu_bcscr") = ColorTranslator.ToWin32(ctn_bcscr.BackColor)
            .Item("syu_bcfrm") = ColorTranslator.ToWin32(ctn_bcfrm.BackColor)
            .Item("syu_bctxt") = ColorTranslator.ToWin32(ctn_bctxt.BackColor)
            .Item("syu_fctxt") = ColorTranslator.ToWin32(ctn_fctxt.BackColor)
            .Item("syu_bcman") = ColorTranslator.ToWin32(ctn_bcman.BackColor)
            .Item("syu_fcman") = ColorTranslator.ToWin32(ctn_fcman.BackColor)
            .Item("syu_bclbl") = ColorTranslator.ToWin32(ctn_bclbl.BackColor)
            .Item("syu_fclbl") = ColorTranslator.ToWin32(ctn_fclbl.BackColor)
            .Item("syu_bcdis") = ColorTranslator.ToWin32(ctn_bcdis.BackColor)
            .Item("syu_fcdis") = ColorTranslator.ToWin32(ctn_fcdis.BackColor)
            .Item("syu_bcbut") = ColorTranslator.ToWin32(ctn_bcbut.BackColor)
            .Item("syu_fcbut") = ColorTranslator.ToWin32(ctn_fcbut.BackColor)
            .Item("Q_Updated") = True
        End With
        'salvamos la configuracion de usuario
        Dim xUsrCfg As New ET_UsrCfg
        xUsrCfg.P_ColorBCScr = ctn_bcscr.BackColor
        xUsrCfg.P_ColorBCFrm = ctn_bcfrm.BackColor
        xUsrCfg.P_ColorBCTxt = ctn_bctxt.BackColor
        xUsrCfg.P_ColorFCTxt = ctn_fctxt.BackColor
        xUsrCfg.P_ColorBCMan = ctn_bcman.BackColor
        xUsrCfg.P_ColorFCMan = ctn_fcman.BackColor
        xUsrCfg.P_ColorBCLbl = ctn_bclbl.BackColor
        xUsrCfg.P_ColorFCLbl = ctn_fclbl.BackColor
        xUsrCfg.P_ColorBCDis = ctn_bcdis.BackColor
        xUsrCfg.P_ColorFCDis = ctn_fcdis.BackColor
        xUsrCfg.P_ColorBCBut = ctn_bcbut.BackColor
        xUsrCfg.P_ColorFCBut = ctn_fcbut.BackColor
        'actualizamos los colores de la aplicaicon
        P_App.M_App_SetColors()
    End Sub

    ''' <summary>
    ''' The combo is filled and the swatches painted before the permission check, so a read-only
    ''' user still sees the current colors.
    ''' </summary>
    Private Sub Sys_Colors_E_SetUp() Handles MyBase.E_SetUp
        'cargamos los datos de otros usuarios
        With CType(cbo_OtroUsuario, ET_C_CboDb)
            ' The id is joined into the SQL text rather than passed as a parameter, and the record
            ' with the current P_DBId is left out of the list.
            .P_SourceSQL = "select syu_id,syu_name from SYS_USER where syu_id<>" & P_DBId.ToString & " order by syu_name"
            .M_ResetCombo()
        End With

        ColoresObjetos()
        'sin permiso de escritura no se pueden cambiar los colores
        Dim xFrm As ET_F_BaseClass = CType(Me.FindForm, ET_F_BaseClass)
        ' If FindForm returns Nothing or the form has no security rule, every control stays
        ' enabled. Only an existing rule whose write flag is off disables the swatches and both
        ' buttons.
        If Not xFrm Is Nothing Then
            With xFrm
                If Not .P_SecurityRule Is Nothing Then
                    If Not .P_SecurityRule.write Then
                        cmd_Default.P_Enabled = False
                        cmd_OtroUsuario.P_Enabled = False
                        ctn_bcbut.Enabled = False
                        ctn_bcdis.Enabled = False
                        ctn_bcfrm.Enabled = False
                        ctn_bclbl.Enabled = False
                        ctn_bcman.Enabled = False
                        ctn_bcscr.Enabled = False
                        ctn_bctxt.Enabled = False
                        ctn_fcbut.Enabled = False
                        ctn_fcdis.Enabled = False
                        ctn_fclbl.Enabled = False
                        ctn_fcman.Enabled = False
                        ctn_fctxt.Enabled = False
                    End If
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Copies into row 0 the color columns of the SYS_USER record with id nId. Columns are matched
    ''' by name rather than listed, so any bc or fc column that the table gains is copied too.
    ''' </summary>
    Private Sub ColoresPorDefecto(ByVal nId As Integer)
        Dim xSql As String
        Dim xDt As DataTable
        Dim xCampo As String
        Dim xTipo As String
        With P_Data.Tables(0).Rows(0)
            xSql = "select * from SYS_USER where syu_id = @syu_id"
            xDt = P_Data.M_DBSQLExec(xSql, "TMP_COLORES", False, False, New SqlParameter() {New SqlParameter("@syu_id", nId)})
            If Not xDt Is Nothing Then
                ' Only the first row of the result is read, because the query filters on a single
                ' id.
                For nIndex As Integer = 0 To xDt.Columns.Count - 1
                    xCampo = xDt.Columns.Item(nIndex).ColumnName.ToLower
                    ' The two characters after the four-character prefix decide the type, for
                    ' example "syu_fctxt" gives "fc" and is copied, while "syu_name" gives "na"
                    ' and is skipped.
                    xTipo = xCampo.Substring(4, 2)
                    If xTipo.Equals("bc") OrElse xTipo.Equals("fc") Then
                        .Item(xCampo) = xDt.Rows(0).Item(xCampo)
                    End If
                Next
            End If
            ' The row and the form are marked updated even when the query returned Nothing, so the
            ' form still treats the record as changed.
            .Item("Q_Updated") = True
        End With
        P_Updated = True
    End Sub
    ''' <summary>
    ''' The reverse of the save step: CInt reads each stored integer and FromWin32 rebuilds the
    ''' Color, so 255 gives pure red. This must run after row 0 changes and before RefreshColors,
    ''' which reads the swatches.
    ''' </summary>
    Private Sub ColoresObjetos()
        With P_Data.Tables(0).Rows(0)
            ctn_bcscr.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_bcscr")))
            ctn_bcfrm.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_bcfrm")))
            ctn_bctxt.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_bctxt")))
            ctn_fctxt.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_fctxt")))
            ctn_bcman.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_bcman")))
            ctn_fcman.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_fcman")))
            ctn_bclbl.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_bclbl")))
            ctn_fclbl.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_fclbl")))
            ctn_bcdis.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_bcdis")))
            ctn_fcdis.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_fcdis")))
            ctn_bcbut.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_bcbut")))
            ctn_fcbut.BackColor = ColorTranslator.FromWin32(CInt(.Item("syu_fcbut")))
        End With
    End Sub
    ''' <summary>
    ''' Repaints the form using the swatch colors, so the user can preview a palette before saving
    ''' it.
    ''' </summary>
    Public Sub RefreshColors()
        'Redibuja en los campos de texto los colores
        Me.BackColor = ctn_bcfrm.BackColor
        Dim xCampo As String
        ' Only the direct children in Controls are visited. Each control is themed by the first
        ' four characters of its upper-cased name.
        For Each xCtl As Control In Controls
            xCampo = xCtl.Name
            ' The four spaces keep Substring(0, 4) from failing on names shorter than four
            ' characters, for example "ok" becomes "OK  " and matches no prefix.
            xCampo = xCampo.ToUpper & "    "
            xCampo = xCampo.Substring(0, 4)
            If xCampo = "LBL_" Or xCampo = "CHK_" Then
                xCtl.BackColor = ctn_bclbl.BackColor
                xCtl.ForeColor = ctn_fclbl.BackColor
            ElseIf xCampo = "CMD_" Then
                xCtl.BackColor = ctn_bcbut.BackColor
                xCtl.ForeColor = ctn_fcbut.BackColor
            ElseIf xCampo = "TXT_" Or xCampo = "CBO_" Then
                xCtl.BackColor = ctn_bcman.BackColor
                xCtl.ForeColor = ctn_fcman.BackColor
            End If
        Next
        ' These assignments run after the loop, so they win over it. For example, cbo_OtroUsuario
        ' first gets the bcman color from its CBO_ prefix and is then set to bctxt here.
        Lbl_Color_bcbut.BackColor = ctn_bclbl.BackColor
        Lbl_Color_bcdis.BackColor = ctn_bclbl.BackColor
        Lbl_Color_bcfrm.BackColor = ctn_bclbl.BackColor
        Lbl_Color_bclbl.BackColor = ctn_bclbl.BackColor
        Lbl_Color_bcman.BackColor = ctn_bclbl.BackColor
        Lbl_Color_bcscr.BackColor = ctn_bclbl.BackColor
        Lbl_Color_bctxt.BackColor = ctn_bclbl.BackColor
        Lbl_Color_fcbut.BackColor = ctn_bclbl.BackColor
        Lbl_Color_fcdis.BackColor = ctn_bclbl.BackColor
        Lbl_Color_fclbl.BackColor = ctn_bclbl.BackColor
        Lbl_Color_fcman.BackColor = ctn_bclbl.BackColor
        Lbl_Color_fctxt.BackColor = ctn_bclbl.BackColor
        lbl_1.BackColor = ctn_bclbl.BackColor
        lbl_2.BackColor = ctn_bclbl.BackColor
        lbl_3.BackColor = ctn_bclbl.BackColor
        cmd_Default.BackColor = ctn_bcbut.BackColor
        cmd_OtroUsuario.BackColor = ctn_bcbut.BackColor
        cbo_OtroUsuario.BackColor = ctn_bctxt.BackColor
        'Foreground
        Lbl_Color_bcbut.ForeColor = ctn_fclbl.BackColor
        Lbl_Color_bcdis.ForeColor = ctn_fclbl.BackColor
        Lbl_Color_bcfrm.ForeColor = ctn_fclbl.BackColor
        Lbl_Color_bclbl.ForeColor = ctn_fclbl.BackColor
        Lbl_Color_bcman.ForeColor = ctn_fclbl.BackColor
        Lbl_Color_bcscr.ForeColor = ctn_fclbl.BackColor
        Lbl_Color_bctxt.ForeColor = ctn_fclbl.BackColor
        Lbl_Color_fcbut.ForeColor = ctn_fclbl.BackColor
        Lbl_Color_fcdis.ForeColor = ctn_fclbl.BackColor
        Lbl_Color_fclbl.ForeColor = ctn_fclbl.BackColor
        Lbl_Color_fcman.ForeColor = ctn_fclbl.BackColor
        Lbl_Color_fctxt.ForeColor = ctn_fclbl.BackColor
        lbl_1.ForeColor = ctn_fclbl.BackColor
        lbl_2.ForeColor = ctn_fclbl.BackColor
        lbl_3.ForeColor = ctn_fclbl.BackColor
        cmd_Default.ForeColor = ctn_fcbut.BackColor
        cmd_OtroUsuario.ForeColor = ctn_fcbut.BackColor
        cbo_OtroUsuario.ForeColor = ctn_fctxt.BackColor
    End Sub

    ''' <summary>
    ''' Loads the colors stored on user id 1 as the defaults. The order matters: the row is filled
    ''' first, the swatches are read from the row, and the repaint is read from the swatches.
    ''' </summary>
    Private Sub cmd_Default_E_Click() Handles cmd_Default.E_Click
        ColoresPorDefecto(1)
        ColoresObjetos()
        RefreshColors()
    End Sub
    ''' <summary>
    ''' Copies another user's colors into this record after the user confirms. Only the twelve named
    ''' color columns are copied, unlike ColoresPorDefecto, which takes any bc or fc column.
    ''' </summary>
    Private Sub cmd_OtroUsuario_E_Click() Handles cmd_OtroUsuario.E_Click
        With CType(cbo_OtroUsuario, ET_C_CboDb)
            Dim nId As Integer = .M_GetValue
            Dim xSrcName As String = Trim(.M_GetCboText(nId))
            ' A value of 0 means nothing is selected in the combo, so a message is shown and
            ' nothing changes.
            If nId = 0 Then
                Preguntas.Pregunta(ET_User_Exception.ET_NO_LANGUAGE, "", "")
                Exit Sub
            End If
            ' The trimmed combo text is passed to the prompt, and answering no leaves the record
            ' untouched.
            If Preguntas.Pregunta(ET_User_Exception.ET_USR_COLOR_COPY, xSrcName, "") = ET_Dialog_Result.IDNO Then Exit Sub
            Dim xSQL As String = "select * from SYS_USER where syu_id=@syu_id"
            ' This call passes True as its fourth argument where ColoresPorDefecto passes False.
            ' The named result "SQLRESULT" is closed again with M_DBClose once its values are
            ' copied.
            Dim xDt As DataTable = M_DBSQLExec(xSQL, "SQLRESULT", False, True, New SqlParameter() {New SqlParameter("@syu_id", nId)})
            With P_Data.Tables(0).Rows(0)
                .Item("syu_bcscr") = xDt.Rows(0).Item("syu_bcscr")
                .Item("syu_bcfrm") = xDt.Rows(0).Item("syu_bcfrm")
                .Item("syu_bctxt") = xDt.Rows(0).Item("syu_bctxt")
                .Item("syu_fctxt") = xDt.Rows(0).Item("syu_fctxt")
                .Item("syu_bcman") = xDt.Rows(0).Item("syu_bcman")
                .Item("syu_fcman") = xDt.Rows(0).Item("syu_fcman")
                .Item("syu_bclbl") = xDt.Rows(0).Item("syu_bclbl")
                .Item("syu_fclbl") = xDt.Rows(0).Item("syu_fclbl")
                .Item("syu_bcdis") = xDt.Rows(0).Item("syu_bcdis")
                .Item("syu_fcdis") = xDt.Rows(0).Item("syu_fcdis")
                .Item("syu_bcbut") = xDt.Rows(0).Item("syu_bcbut")
                .Item("syu_fcbut") = xDt.Rows(0).Item("syu_fcbut")
                .Item("Q_Updated") = True
            End With
            ' Setting P_Updated, together with the row flag, lets the copied colors reach the save
            ' handler.
            P_Updated = True
            M_DBClose("SQLRESULT")
            ColoresObjetos()
            RefreshColors()
        End With
    End Sub
End Class
End Namespace
