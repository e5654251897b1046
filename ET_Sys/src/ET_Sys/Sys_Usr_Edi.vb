' Edits one user record: its group membership, its screen colours, its mail login fields, an
' optional password column and the companies it may use. Setup builds working tables in P_Data.
' Grd_Grupos carries the Marca and Marca_Orig flags and TMP_EMPRESAS carries sya_check. The save
' handler compares these with the stored link tables, then appends rows or flags them with
' Q_Updated or Q_Deleted. The twelve ctn_ colour panels hold the working colours: ColoresObjetos
' loads them from row 0 of table 0, RefreshColors paints the form from them, and the save handler
' writes them back. When the data-saved event fires, Marca_Orig is reset so a later save compares
' against what was just stored.
Imports QuaneDex
Imports ET_SysCfg

Namespace ET_Sys
Partial Public Class Sys_Usr_Edi
    Inherits QuaneDex.ET_F_Edit


#Region " Funciones de Eventos "

    ' Tratamiento del botón Aceptar para las diferentes condiciones
    Private Sub F_Usr_Edi_E_OkToSave() Handles Me.E_OkToSave
        ' Guarda la asignación usuarios-grupos, Colores, UsrActivo, en Sys_User,
        ' empresas de usuario
        Const c_Table As String = "Sys_GroupUser"
        ' Runs when the form asks whether saving may proceed. It turns grid marks into
        ' Sys_GroupUser changes, adds validation text to P_OkToSave, copies the panel colours into
        ' the user row and syncs the company links. Each group row falls into one of three cases.
        ' A row marked now but not before gives a new link row. A row unmarked now but marked
        ' before flags the existing link Q_Deleted. A row whose mark is unchanged leaves the link
        ' table alone. For example, ticking group 4 and unticking group 2 appends a link for 4 and
        ' deletes the link for 2.
        Const c_Where As String = "syx_syu_id = "
        Dim oDt_Grupos As DataTable
        Dim oDt_GroupUser As DataTable
        Dim oRow As DataRow
        Dim oRowLnk As DataRow
        Dim nRow As Integer
        Dim nRowLnk As Integer
        Dim nGrupos As Integer
        Dim nLinks As Integer
        Dim nGrpId As Integer
        Dim nMarca As Boolean
        Dim nMarcaOrig As Boolean
        ' Becomes True once any marked row has group id 1; it is only checked for user 1 below.
        Dim lAdmin As Boolean = False
        Dim oUsrCfg As ET_UsrCfg

        ' Creamos las ediciones
        M_DBCreate(c_Table, c_Where & CStr(P_DBId))

        ' Vemos las filas que tiene el grid
        oDt_Grupos = P_Data.Tables("Grd_Grupos")
        ' Read after the M_DBCreate call on the same table and user filter; new links are appended
        ' to this table and existing ones are flagged in it.
        oDt_GroupUser = P_Data.Tables("Sys_GroupUser")

        ' Obtenemos las filas seleccionadas del grid (el maestro)
        nGrupos = 0

        ' Sys_GroupUser tiene la relación de grupos a los que pertenece el usuario
        ' los que estén activos
        For nRow = 0 To oDt_Grupos.Rows.Count - 1
            ' Leemos las marcas
            oRow = oDt_Grupos.Rows(nRow)

            ' Leemos el valor de las marcas
            nMarca = CBool(oRow("Marca"))
            nMarcaOrig = CBool(oRow("Marca_Orig"))
            ' Column 0 of Grd_Grupos is syg_id, the first column of the setup query, so the group
            ' id is read by position.
            nGrpId = CType(oRow(0), Integer)

            ' Contabilizamos los que tienen marca
            If nMarca Then
                ' This count drives the no-group prompt after the loop.
                nGrupos = nGrupos + 1
            End If

            If nMarca Then
                ' Comparamos con lo original
                If Not lAdmin AndAlso nGrpId = 1 Then lAdmin = True
                If Not nMarcaOrig Then
                    ' Marcado, y no estaba antes
                    ' Lo vamos a añadir a los grupos del usuario
                    M_DBAppend("Sys_GroupUser")
                    ' After M_DBAppend the code takes the last row of the table as the new link
                    ' and fills in both ids and the Q_Updated flag.
                    nLinks = oDt_GroupUser.Rows.Count - 1
                    oRowLnk = oDt_GroupUser.Rows(nLinks)
                    oRowLnk("syx_syg_id") = nGrpId
                    oRowLnk("syx_syu_id") = P_DBId
                    oRowLnk("Q_Updated") = True
                End If
            Else ' no Marcado
                If Not nMarca Then
                    ' Esta ahora no marcado, lo borraremos de la matriz
                    If nMarcaOrig Then
                        ' estaba antes
                        For nRowLnk = 0 To oDt_GroupUser.Rows.Count - 1
                            ' Buscamos la entrada en la matriz
                            If CType(oDt_GroupUser.Rows(nRowLnk).Item("syx_syg_id"), Integer) = nGrpId Then
                                ' lo marcamos eliminado
                                oDt_GroupUser.Rows(nRowLnk).Item("Q_Deleted") = True
                                ' Stops at the first matching link, so one Q_Deleted flag is set
                                ' per group that was unticked.
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        Next
        ' El usuario 1 debe pertenecer al grupo Administrador
        If P_DBId = 1 Then
            ' For the record with id 1, leaving group 1 unticked adds a message to P_OkToSave.
            ' Each message ends with a line break so several can accumulate.
            If Not lAdmin Then P_OkToSave &= "El usuario no pertenece al grupo 'Administrador'" & Environment.NewLine
        End If
        If nGrupos = 0 Then
            ' With no group ticked the user is asked. Answering No adds a message; any other
            ' answer adds nothing.
            If Preguntas.Pregunta(2, "", "") = MsgBoxResult.No Then
                P_OkToSave &= "El usuario no pertenece a ningún grupo" & Environment.NewLine
            End If
        End If

        ' Guardamos los colores
        Dim oDtUsr As DataRow = P_Data.Tables(0).Rows(0)
        ' Each panel colour is stored as a Win32 integer with red in the low byte. Pure red
        ' (255,0,0) becomes 255 and pure blue becomes 16711680.
        oDtUsr.Item("syu_bcscr") = Drawing.ColorTranslator.ToWin32(ctn_bcscr.BackColor)
        oDtUsr.Item("syu_bcfrm") = Drawing.ColorTranslator.ToWin32(ctn_bcfrm.BackColor)
        oDtUsr.Item("syu_bctxt") = Drawing.ColorTranslator.ToWin32(ctn_bctxt.BackColor)
        oDtUsr.Item("syu_fctxt") = Drawing.ColorTranslator.ToWin32(ctn_fctxt.BackColor)
        oDtUsr.Item("syu_bcman") = Drawing.ColorTranslator.ToWin32(ctn_bcman.BackColor)
        oDtUsr.Item("syu_fcman") = Drawing.ColorTranslator.ToWin32(ctn_fcman.BackColor)
        oDtUsr.Item("syu_bclbl") = Drawing.ColorTranslator.ToWin32(ctn_bclbl.BackColor)
        oDtUsr.Item("syu_fclbl") = Drawing.ColorTranslator.ToWin32(ctn_fclbl.BackColor)
        oDtUsr.Item("syu_bcdis") = Drawing.ColorTranslator.ToWin32(ctn_bcdis.BackColor)
        oDtUsr.Item("syu_fcdis") = Drawing.ColorTranslator.ToWin32(ctn_fcdis.BackColor)
        oDtUsr.Item("syu_bcbut") = Drawing.ColorTranslator.ToWin32(ctn_bcbut.BackColor)
        oDtUsr.Item("syu_fcbut") = Drawing.ColorTranslator.ToWin32(ctn_fcbut.BackColor)
        oDtUsr.Item("Q_Updated") = True

        ' A fresh ET_UsrCfg is compared with the edited id. When its P_UsrId matches, the live
        ' configuration takes the new colours and M_App_SetColors is called to apply them.
        oUsrCfg = New ET_SysCfg.ET_UsrCfg
        If oUsrCfg.P_UsrId = P_DBId Then
            ' Ha tocado los suyos
            ' Los actuales
            oUsrCfg.P_ColorBCScr = ctn_bcscr.BackColor
            oUsrCfg.P_ColorBCFrm = ctn_bcfrm.BackColor
            oUsrCfg.P_ColorBCTxt = ctn_bctxt.BackColor
            oUsrCfg.P_ColorFCTxt = ctn_fctxt.BackColor
            oUsrCfg.P_ColorBCMan = ctn_bcman.BackColor
            oUsrCfg.P_ColorFCMan = ctn_fcman.BackColor
            oUsrCfg.P_ColorBCLbl = ctn_bclbl.BackColor
            oUsrCfg.P_ColorFCLbl = ctn_fclbl.BackColor
            oUsrCfg.P_ColorBCDis = ctn_bcdis.BackColor
            oUsrCfg.P_ColorFCDis = ctn_fcdis.BackColor
            oUsrCfg.P_ColorBCBut = ctn_bcbut.BackColor
            oUsrCfg.P_ColorFCBut = ctn_fcbut.BackColor

            P_App.M_App_SetColors()
        End If

        ' Guardamos las Empresas del usuario
        ' Buscamos si existe el campo de las compañías
        Dim oRows As DataRow()
        ' TMP_EMPRESAS exists only when setup found both SYS_USERCOMPANY and ACC_COMPANY
        ' registered, so the whole company step is skipped otherwise.
        If P_Data.Tables.IndexOf("TMP_EMPRESAS") > -1 Then
            Dim nCompId As Integer
            Dim nCheck As Integer
            Dim nDefault As Integer

            ' Creamos las ediciones
            M_DBCreate("SYS_USERCOMPANY", "sya_syu_id = " & CStr(P_DBId))

            ' The default company from the combo is forced to checked below, even when its grid
            ' box is clear.
            nDefault = cbo_Empresa_Predeterminada.M_GetValue()

            For Each drADp As DataRow In P_Data.Tables("TMP_EMPRESAS").Rows
                nCompId = CInt(drADp.Item("acy_id"))
                ' Converts the grid's Boolean into the 0/1 integer kept in sya_check.
                nCheck = CInt(IIf(CBool(drADp.Item("sya_check")) = True, 1, 0))
                If nCompId = nDefault Then nCheck = 1
                ' Looks up the existing link for this company. If there is none, a row is appended
                ' with the current check; if there is one, it is updated only when the stored
                ' check differs. Example: default company 7 unticked in the grid gets nCheck 1, so
                ' a stored 0 becomes 1 and is flagged Q_Updated.
                oRows = P_Data.Tables("SYS_USERCOMPANY").Select("sya_acy_id = " & CStr(nCompId))
                If oRows.Length = 0 Then
                    ' No existe, lo insertamos
                    M_DBAppend("SYS_USERCOMPANY")
                    oRow = P_Data.Tables("SYS_USERCOMPANY").Rows(P_Data.Tables("SYS_USERCOMPANY").Rows.Count - 1)
                    oRow.Item("sya_syu_id") = P_DBId
                    oRow.Item("sya_acy_id") = nCompId
                    oRow.Item("sya_check") = nCheck
                    oRow.Item("Q_Updated") = True
                Else
                    If nCheck <> CInt(oRows(0).Item("sya_check")) Then
                        oRows(0).Item("sya_check") = nCheck
                        oRows(0).Item("Q_Updated") = True
                    End If
                End If
            Next
        End If

    End Sub

    ' Lo grabado pasa a ser la asignación original: otro guardado no vuelve a añadir los grupos
    Private Sub F_Usr_Edi_E_DataHasBeenSaved() Handles Me.E_DataHasBeenSaved
        For Each oRow As DataRow In P_Data.Tables("Grd_Grupos").Rows
            oRow("Marca_Orig") = oRow("Marca")
        Next
    End Sub

    ' Evento de inicio del control
    Private Sub F_Usr_Edi_E_SetUp() Handles Me.E_SetUp
        ' The order of setup steps matters. The group marks are built before the grid is reset,
        ' and new records get user 1's colours before ColoresObjetos reads them into the panels.
        ' RefreshControls runs last so the mail fields follow the loaded radio value.
        txt_LoginPass.TextBox.PasswordChar = "*"c

        If P_IsNew Then
            ' New records start with the active box ticked.
            chk_Activo.M_SetValue(1, False)
        End If

        ' The other-user combo lists every user except the one being edited, so colours cannot be
        ' copied from the record itself.
        cbo_OtroUsuario.P_SourceSQL = "select syu_id, syu_name from SYS_USER where syu_id <> " & CStr(P_DBId) & " order by syu_name"
        cbo_OtroUsuario.M_InitializeControl()
        ' Cargamos el grid de grupos
        Dim sSql As String
        Dim nGrpId As Integer
        Dim lActive As Boolean
        Dim oDtuser As DataTable
        Dim oRow As DataRow
        Dim oDtGrp As DataTable
        Dim oRow2 As DataRow

        ' Mandamos el contenido de Grupos al grid, con la asignación original
        sSql = "select syg_id, syg_name from SYS_GROUP order by syg_name"
        ' Grd_Grupos holds every group plus two added Boolean columns. Marca is what the grid
        ' edits, and Marca_Orig keeps the stored membership that the save handler compares
        ' against.
        oDtuser = P_Data.M_DBSQLExec(sSql, "Grd_Grupos", False, True, Nothing)
        oDtuser.Columns.Add("Marca", Type.GetType("System.Boolean"))
        oDtuser.Columns.Add("Marca_Orig", Type.GetType("System.Boolean"))

        ' Obtenemos los datos de los grupos en los que está el usuario
        sSql = "select syx_syg_id from Sys_GroupUser where syx_syu_id = " & CStr(P_DBId)
        oDtGrp = P_Data.M_DBSQLExec(sSql, "SQLRESULT", False, True, Nothing)

        ' A group is marked when its id appears among the user's Sys_GroupUser rows. Both flags
        ' start equal, so an untouched grid produces no link changes.
        For Each oRow In oDtuser.Rows
            ' Grabamos si es "Marcado" o no
            nGrpId = CType(oRow.Item(0), Integer)
            lActive = False
            For Each oRow2 In oDtGrp.Rows
                If CType(oRow2.Item(0), Integer) = nGrpId Then
                    lActive = True
                    Exit For
                End If
            Next
            oRow.Item("Marca") = lActive
            oRow.Item("Marca_Orig") = lActive
        Next


        ' The temporary result is closed only after the loop has finished using it.
        P_Data.M_DBClose("SQLRESULT")
        Grd_Grupos.M_GrdReset2(oDtuser)

        If P_IsNew Then
            ' New records take the colour columns of user 1 so the panels below have values to
            ' read.
            ColoresPorDefecto(1)
        End If

        ' Empresa defecto Sys_User
        ' Como es nullable, no se graba si está vacía
        cbo_Empresa_Predeterminada.P_NoSaveIfEmpty = True

        cbo_Empresa_Predeterminada.M_ResetCombo()
        cbo_Empresa_Predeterminada.M_InitializeControl()
        If P_App.M_IsTableRegistered("SYS_USERCOMPANY") AndAlso P_App.M_IsTableRegistered("ACC_COMPANY") Then
            ' The left outer join lists every company. Companies with no link for this user get
            ' sya_check 0 through isnull, cast to bit so the column is Boolean, as the save
            ' handler's CBool expects.
            P_Data.M_DBSQLExec("select acy_id, cast(isnull(sya_check,0) as bit) as sya_check, acy_name from ACC_COMPANY left outer join SYS_USERCOMPANY on sya_acy_id = acy_id and sya_syu_id = " & CStr(Me.P_DBId), "TMP_EMPRESAS", False, True, Nothing)
            grd_Empresas.M_GrdReset2(P_Data.Tables("TMP_EMPRESAS"))
        Else
            ' Without the company tables the tab is disabled, and the default company combo is
            ' saved even when empty.
            TabPage3.Enabled = False
            cbo_Empresa_Predeterminada.P_NoSaveIfEmpty = False
        End If

        ColoresObjetos()

        RefreshControls()
    End Sub

    ' Activo
    Private Sub chk_Activo_E_ControlValid(nValue As Integer) Handles chk_Activo.E_ControlValid
        ' -1 Verdadero 0 Falso
        If nValue = 0 Then
            ' A value of 0 means the box is being cleared; answering No to the prompt sets
            ' P_ValidOk to False to refuse the change.
            If Preguntas.Pregunta(1, "", "") = MsgBoxResult.No Then
                chk_Activo.P_ValidOk = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any change sets P_Updated. A positive company id also ticks that company in TMP_EMPRESAS and
    ''' refreshes the grid, which keeps the default company among the checked ones.
    ''' </summary>
    Private Sub cbo_Empresa_Predeterminada_E_ControlChange(cValue As Object) Handles cbo_Empresa_Predeterminada.E_ControlChange
        P_Updated = True
        ' Hay que actualizar el grid de empresas
        If cbo_Empresa_Predeterminada.M_GetValue > 0 Then
            ' Buscamos en el grid si existe
            Dim oRows As DataRow()

            oRows = P_Data.Tables("TMP_EMPRESAS").Select("acy_id = " & CStr(cbo_Empresa_Predeterminada.M_GetValue))

            If oRows.Length > 0 Then
                ' seleccionado, ponemos un check
                oRows(0).Item("sya_check") = 1
                grd_Empresas.M_GrdRefresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refuses to clear the check of the default company. Column 0 of the selected row is acy_id;
    ''' when it equals the combo value and the new value is False, P_ValidOk is set to False. The
    ''' test runs only for nRow above 0.
    ''' </summary>
    Private Sub grd_Empresas_E_ControlValid(nRow As Integer, nCol As Integer, cValue As String) Handles grd_Empresas.E_ControlValid
        ' No se puede desmarcar la empresa predeterminada
        Dim oRow As DataRow

        oRow = grd_Empresas.M_GrdGetSelectedRow(0)
        If Not oRow Is Nothing Then
            If nRow > 0 AndAlso Not CBool(cValue) Then
                ' posición de la columna 0 acy_id
                ' En esta tabla tenemos acy_id, sya_check
                If CInt(oRow.Item(0)) = cbo_Empresa_Predeterminada.M_GetValue() Then
                    grd_Empresas.P_ValidOk = False
                End If
            End If
        End If
    End Sub

    ' Poner las variables SYS_USER con los valores por defecto
    Private Sub ColoresPorDefecto(nId As Integer)
        ' Vemos los colores por defecto para el usuario nId
        Dim oRow As DataRow
        ' Copies from user nId into row 0 every column with bc or fc at positions 4 and 5, so
        ' syu_bcscr is copied and syu_name is not. Every column name needs at least six characters
        ' for Substring, and user nId must exist because row 0 of the result is read. Only the
        ' data row changes, so callers run ColoresObjetos afterwards to update the panels.
        Dim sSql As String
        Dim oDt As DataTable
        Dim sField As String

        oRow = P_Data.Tables(0).Rows(0)

        sSql = "select * from SYS_USER where syu_id = " & CStr(nId)
        oDt = M_DBSQLExec(sSql, "TMP_COLORES", False, True, Nothing)

        For nI As Integer = 0 To oDt.Columns.Count - 1
            sField = oDt.Columns(nI).ColumnName.ToLower()
            If sField.Substring(4, 2) = "bc" OrElse sField.Substring(4, 2) = "fc" Then
                oRow.Item(sField) = oDt.Rows(0).Item(sField)
            End If
        Next
        oRow.Item("Q_Updated") = True

        oRow = Nothing

        M_DBClose("TMP_COLORES")

        ' Actualizamos los objetos de la pantalla
        P_Updated = True
    End Sub

    ' Recargamos los colores del usuario
    Private Sub ColoresObjetos()
        ' Loads the twelve colour panels from row 0 and gives every tab page the form background
        ' colour; each column must hold a value CInt can convert.
        Dim oRowUsr As DataRow = P_Data.Tables(0).Rows(0)

        ctn_bcscr.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_bcscr")))
        ctn_bcfrm.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_bcfrm")))
        ctn_bctxt.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_bctxt")))
        ctn_fctxt.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_fctxt")))
        ctn_bcman.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_bcman")))
        ctn_fcman.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_fcman")))
        ctn_bclbl.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_bclbl")))
        ctn_fclbl.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_fclbl")))
        ctn_bcdis.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_bcdis")))
        ctn_fcdis.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_fcdis")))
        ctn_bcbut.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_bcbut")))
        ctn_fcbut.BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(oRowUsr.Item("syu_fcbut")))
        oRowUsr = Nothing

        ' Recorre todas las pestañas poniendo el fondo
        For nI As Integer = 0 To TabControl1.TabPages.Count - 1
            TabControl1.TabPages(nI).BackColor = ctn_bcfrm.BackColor
        Next
    End Sub

    ''' <summary>
    ''' Opens a colour dialog seeded with the panel's current colour. Only on OK does the panel
    ''' change, the form get repainted and P_Updated get set, so cancelling leaves everything as it
    ''' was. Using disposes the dialog on every path.
    ''' </summary>
    Public Sub SetColors(ByVal oPanel As TormeLio.ET_C_ColorPicker)
        Using oDialog As New ColorDialog

        oDialog.AllowFullOpen = True
        oDialog.AnyColor = True
        oDialog.ShowHelp = True
        oDialog.FullOpen = True
        oDialog.Color = oPanel.BackColor

        If oDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            oPanel.BackColor = oDialog.Color
            RefreshColors()
            P_Updated = True
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Colours each direct child control by the first four letters of its upper-cased name. LBL_
    ''' and CHK_ take the label colours, CMD_ the button colours, and TXT_ and CBO_ the bcman/fcman
    ''' colours; any other control is left unchanged. Names are padded with four spaces first, so a
    ''' short name still yields four characters, for example 'ok' becomes 'OK  ' and matches
    ''' nothing.
    ''' </summary>
    Public Sub RefreshColors()
        ' Leyendo los colores para los diferentes tipos de controles
        Dim cText As String

        Me.BackColor = ctn_bcfrm.BackColor
        For Each oCtrl As Control In Me.Controls
            cText = oCtrl.Name
            cText = cText.ToUpper() & "    "
            cText = cText.Substring(0, 4)
            If cText = "LBL_" OrElse cText = "CHK_" Then
                oCtrl.BackColor = ctn_bclbl.BackColor
                oCtrl.ForeColor = ctn_fclbl.BackColor
            Else
                If cText = "CMD_" Then
                    oCtrl.BackColor = ctn_bcbut.BackColor
                    oCtrl.ForeColor = ctn_fcbut.BackColor
                Else
                    If cText = "TXT_" OrElse cText = "CBO_" Then
                        oCtrl.BackColor = ctn_bcman.BackColor
                        oCtrl.ForeColor = ctn_fcman.BackColor
                    End If
                End If
            End If
        Next
        ' Recorre todas las pestañas poniendo el fondo
        For nI As Integer = 0 To TabControl1.TabPages.Count - 1
            TabControl1.TabPages(nI).BackColor = ctn_bcfrm.BackColor
        Next
        ' The colour-caption labels and lbl_1 to lbl_3 are set by name after the loop, so they get
        ' the label colours whether or not they are direct children of the form.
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
        ' Set after the loop, so cbo_OtroUsuario ends with the bctxt/fctxt colours even if the
        ' CBO_ rule gave it bcman/fcman first.
        cbo_OtroUsuario.BackColor = ctn_bctxt.BackColor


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
    ''' The three calls must run in this order: ColoresPorDefecto rewrites the row, ColoresObjetos
    ''' moves the row into the panels, and RefreshColors paints the form from the panels.
    ''' </summary>
    Private Sub cmd_Default_E_Click() Handles cmd_Default.E_Click
        ' Leer el usuario base (1) y actualizar la pantalla
        ColoresPorDefecto(1)
        ColoresObjetos()
        RefreshColors()
    End Sub


    ''' <summary>
    ''' Copies the twelve colour columns of the chosen user into the edited row after a confirmation
    ''' naming that user. It then refreshes the panels and the form in the same order as the default
    ''' button.
    ''' </summary>
    Private Sub cmd_OtroUsuario_E_Click() Handles cmd_OtroUsuario.E_Click
        ' Copiamos los colores de otro usuario
        Const c_TmpTable As String = "SQLRESULT"
        Dim sSql As String
        Dim oDt As DataTable

        Dim oRow As DataRow
        Dim nUsuV As Integer
        With cbo_OtroUsuario
            nUsuV = .M_GetValue()
            Dim sText As String = Trim(.M_GetCboText(nUsuV))

            ' A value of 0 means no user is chosen, so a message is shown and nothing is copied.
            If nUsuV = 0 Then
                Preguntas.Pregunta(ET_User_Exception.ET_NO_LANGUAGE, "", "")
                Exit Sub
            End If

            If Preguntas.Pregunta(ET_User_Exception.ET_USR_COLOR_COPY, sText, "") = MsgBoxResult.No Then
                Exit Sub
            End If

            sSql = "select * from SYS_USER where syu_id = " & CStr(nUsuV)
            oDt = M_DBSQLExec(sSql, c_TmpTable, False, True, Nothing)

            oRow = P_Data.Tables(0).Rows(0)
            oRow.Item("syu_bcscr") = oDt.Rows(0).Item("syu_bcscr")
            oRow.Item("syu_bcfrm") = oDt.Rows(0).Item("syu_bcfrm")
            oRow.Item("syu_bctxt") = oDt.Rows(0).Item("syu_bctxt")
            oRow.Item("syu_fctxt") = oDt.Rows(0).Item("syu_fctxt")
            oRow.Item("syu_bcman") = oDt.Rows(0).Item("syu_bcman")
            oRow.Item("syu_fcman") = oDt.Rows(0).Item("syu_fcman")
            oRow.Item("syu_bclbl") = oDt.Rows(0).Item("syu_bclbl")
            oRow.Item("syu_fclbl") = oDt.Rows(0).Item("syu_fclbl")
            oRow.Item("syu_bcdis") = oDt.Rows(0).Item("syu_bcdis")
            oRow.Item("syu_fcdis") = oDt.Rows(0).Item("syu_fcdis")
            oRow.Item("syu_bcbut") = oDt.Rows(0).Item("syu_bcbut")
            oRow.Item("syu_fcbut") = oDt.Rows(0).Item("syu_fcbut")
            oRow.Item("Q_Updated") = True
            P_Updated = True

            ' The temporary table is closed before the screen refresh, which reads only the edited
            ' row.
            M_DBClose(c_TmpTable)

            ' Refrescar los objetos de la pantalla
            ColoresObjetos()
            RefreshColors()
        End With
    End Sub

    ''' <summary>
    ''' Any change of the mail mode re-evaluates which login fields are editable.
    ''' </summary>
    Private Sub rdo_EmailMode_E_ControlChange(ByVal nValue As Int16) Handles rdo_EmailMode.E_ControlChange
        RefreshControls()
    End Sub

    Private Sub RefreshControls()
        ' The account, password, server, port and SSL fields are enabled together, only when
        ' rdo_EmailMode has value 2; any other value disables all five.
        txt_LoginAccount.P_Enabled = rdo_EmailMode.P_CurrentValue = 2
        txt_LoginPass.P_Enabled = txt_LoginAccount.P_Enabled
        txt_Server.P_Enabled = txt_LoginAccount.P_Enabled
        txt_Port.P_Enabled = txt_LoginAccount.P_Enabled
        chk_SSL.P_Enabled = txt_LoginAccount.P_Enabled
    End Sub

    ''' <summary>
    ''' The query returns a single row only when Sys_User has a syu_passwo column. So a result with
    ''' exactly one element binds the field; otherwise the box and its label are hidden and
    ''' disabled.
    ''' </summary>
    Private Sub TxtPass_E_SetUp() Handles TxtPass.E_SetUp
        ' Si no existe el campo lo dejamos todo limpio y fuera
        Const cSql As String = "IF EXISTS(SELECT 1 FROM sys.columns WHERE Name = N'syu_passwo' AND Object_ID = Object_ID(N'dbo.Sys_User')) BEGIN select 1 END;"
        Dim aRet As List(Of Object)

        aRet = P_Data.M_DBSQLExecReader(cSql, Nothing)

        If Not aRet Is Nothing AndAlso aRet.Count = 1 Then
            ' Existe la columna
            TxtPass.P_DBField = "syu_passwo"
            ' As with the default company combo, an empty box is not saved.
            TxtPass.P_NoSaveIfEmpty = True
            TxtPass.P_Enabled = True
            TxtPass.Visible = True
            ' Input is masked when there is no application user config or its user id is above 1;
            ' user 1 sees the text as typed.
            If P_App.P_App_UsrCfg Is Nothing OrElse P_App.P_App_UsrCfg.P_UsrId > 1 Then TxtPass.TextBox.PasswordChar = "*"c
            LblPass.Visible = True
        Else
            ' No existe la columna
            TxtPass.P_Enabled = False
            TxtPass.Visible = False
            LblPass.Visible = False
        End If

    End Sub

#End Region

End Class
End Namespace
