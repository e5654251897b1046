' Edits one security group, identified by P_DBId: which users belong to it, its six flags per menu
' option and, when the Sys_SSRS table exists, its access to each server report. Setup fills
' working tables in P_Data (Grd_Usuarios, GRD_PRIVILEGIOS, GRD_SRVREPORTPRIV) and copies the two
' privilege tables into tree grids. Grid edits are written back to those tables by id in the
' AfterEdit handlers, so the save reads the tables, not the grids. On save, the three Salva
' methods load the group's stored rows and flag only the differences with Q_Updated or Q_Deleted;
' after a save the user flags are reset. Group 1 is handled apart: its privilege tabs and name are
' locked and user 1 cannot be toggled in it.
Imports QuaneDex

Namespace ET_Sys
Public Class Sys_Grp_Edi

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Runs before saving. M_DBReccount counts ticked users, and question 3 is asked only when none
    ''' is ticked; a No answer sets P_OkToSave to a message and skips all three save steps. A Yes
    ''' answer, or any ticked user, goes on to stage users, option privileges and report privileges,
    ''' in that order.
    ''' </summary>
    Private Sub F_Grp_Edi_E_OkToSave() Handles Me.E_OkToSave
        If M_DBReccount("Grd_Usuarios", "marca=True") = 0 AndAlso Preguntas.Pregunta(3, "", "") = MsgBoxResult.No Then
            Me.P_OkToSave = "El Grupo no contiene Usuarios"
            Return
        End If
        SalvaUsuarios()
        SalvaPrivilegios()
        SalvaSrvReportsPrivilegios()
    End Sub
    Private Sub F_Grp_Edi_E_DataHasBeenSaved() Handles Me.E_DataHasBeenSaved
        ' Lo grabado pasa a ser el estado original: otro guardado no vuelve a añadir los usuarios
        For Each row As DataRow In Me.P_Data.Tables("Grd_Usuarios").Rows
            row("marca_orig") = row("marca")
        Next
    End Sub
    ''' <summary>
    ''' Users are loaded for every group, but option and report privileges only for groups other
    ''' than 1. For group 1 the Grd_Privilegios and GRD_SRVREPORTPRIV tables are never built, and
    ''' the matching save steps check for those tables before doing anything.
    ''' </summary>
    Private Sub F_Grp_Edi_E_SetUp() Handles Me.E_SetUp
        Dim frm As ET_F_BaseClass
        LoadGroupUsers()
        If Me.P_DBId = 1 Then 'No dejo modificar Administrator
            Me.ET_C_PageFrame1.TabPages(1).Enabled = False
            Me.ET_C_PageFrame1.TabPages(2).Enabled = False
            txt_Nombre.P_Enabled = False
        Else
            LoadGroupPrivileges()
            LoadReportPrivileges()

            ' The hosting form's security rule decides editability: with write False both
            ' privilege grids become read-only, while the users grid is left as it is.
            frm = CType(Me.FindForm, ET_F_BaseClass)
            If frm IsNot Nothing AndAlso frm.P_SecurityRule IsNot Nothing Then
                If frm.P_SecurityRule.write = False Then
                    grd_Privilegios.AllowEditing = False
                    grd_PrvInformes.AllowEditing = False
                End If
            End If
        End If
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
    End Sub
    ''' <summary>
    ''' Fills GRD_SRVREPORTPRIV with one row per server report plus a _Read flag, then builds
    ''' grd_PrvInformes as a two-level tree: one node per category from Sys_Tab2 entries of table
    ''' 22, with its reports beneath. If Sys_SSRS is missing, the report tab is disabled and the
    ''' method returns before GRD_SRVREPORTPRIV is created.
    ''' </summary>
    Private Sub LoadReportPrivileges()
        Dim cSql As String
        Dim lREAD As Boolean
        Dim rTMP As DataRow
        Dim isAdmin As Boolean
        'Si no esta instalado el modulo no entro
        'Sys_SSRS
        cSql = "IF (EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Sys_SSRS')) BEGIN  select 1 END else select 0"
        Me.M_DBSQLExec(cSql, "SQLRESULT", False, True, Nothing)
        If CInt(Me.P_Data.Tables("SQLRESULT").Rows(0)(0)) = 0 Then
            Me.ET_C_PageFrame1.TabPages(2).Enabled = False
            Return
        End If

        isAdmin = Me.P_DBId = 1

        ' Cargo los permisos del Grupo
        '-----------------------------
        cSql = "select ssg_ssr_id, ssg_nAllow from Sys_SSRSGroup where ssg_syg_id = " & Me.P_DBId.ToString
        Me.M_DBSQLExec(cSql, "TMP_PRIVILEGIOS", False, True, Nothing)
        With Me.P_Data.Tables("TMP_PRIVILEGIOS")
            ' The primary key lets Rows.Find look up the group's stored permission by report id in
            ' the loop below.
            .PrimaryKey = New DataColumn() {.Columns("ssg_ssr_id")}
        End With

        'Carga del grid
        '---------------
        Dim grdPrv As DataTable = Me.M_DBSQLExec("select ssr_id, tb2_code, tb2_name, ssr_name from Sys_SSRS, Sys_Tab2 where ssr_000022 = tb2_code and tb2_tb1_id = 22 order by tb2_name, ssr_name", "GRD_SRVREPORTPRIV", False, True, Nothing)
        grdPrv.Columns.Add("_Read", Type.GetType("System.Boolean"))
        For Each rowprv As DataRow In grdPrv.Rows
            ' A report with no Sys_SSRSGroup row for this group keeps lREAD = isAdmin; a stored
            ' row overrides it with ssg_nAllow. rowprv(0) is ssr_id.
            lREAD = isAdmin
            If isAdmin = False Then
                rTMP = Me.P_Data.Tables("TMP_PRIVILEGIOS").Rows.Find(rowprv(0))
                If rTMP IsNot Nothing Then
                    lREAD = CBool(rTMP.Item("ssg_nAllow"))
                End If
            End If
            rowprv("_Read") = lREAD
        Next
        ' Only the local reference is dropped. The table stays in P_Data as GRD_SRVREPORTPRIV,
        ' where the fill loop below and SalvaSrvReportsPrivilegios read it.
        grdPrv = Nothing

        ' The lookup table is needed only to fill _Read, so it is released here.
        Me.P_Data.M_DBClose("TMP_PRIVILEGIOS")

        'Formatea grid 
        '-------------
        With grd_PrvInformes
            .BeginInit()
            .AutoGenerateColumns = False
            ' Column 0 is the fixed row header, 1 the hidden report id, 2 the tree text and 3 the
            ' access check box.
            .Cols.Count = 4
            .Cols(0).Visible = True
            .DragMode = C1.Win.C1FlexGrid.DragModeEnum.Manual

            .Styles("Normal").Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic)

            With .Styles("Fixed")
                .Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)
                .Border.Width = 0
            End With

            .HighLight = C1.Win.C1FlexGrid.HighLightEnum.Always
            .ExtendLastCol = False
            .Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.None

            'nNivel de arbol 
            .Tree.Column = 2
            'Mostrar + -
            .Tree.Style = C1.Win.C1FlexGrid.TreeStyleFlags.Simple
            'header grouping
            .AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Custom

            'Celdas editables
            .AllowEditing = True
            .DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw

            'Cargo los datos
            '----------------
            Dim lCheck As C1.Win.C1FlexGrid.CheckEnum

            ' Keeps only the header row; every data row is inserted below it as a tree node.
            .Rows.Count = 1


            With .Rows(0)
                .HeightDisplay += 3
            End With


            With .Cols(1)
                .Name = "n_id"
                .Caption = "Id"
                .Visible = False
            End With
            With .Cols(2)
                .Name = "ssr_name"
                .WidthDisplay = 380
                .AllowEditing = False
                .Caption = "Informe de servidor"
                .TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
            End With
            With .Cols(3)
                .Name = "_Read"
                .AllowEditing = True
                .WidthDisplay = 60
                .Caption = "Acceso"
                .ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter
            End With
            'Rellena los datos
            '-----------------
            Dim nrow As Integer = 0
            ' -1 forces a category node before the first report, as long as no tb2_code is -1.
            Dim lastCdg As Integer = -1

            For Each row As DataRow In Me.P_Data.Tables("GRD_SRVREPORTPRIV").Rows
                ' A change of tb2_code starts a new category: a level-0 node with id 0 and the
                ' category name. Example: R1 in Compras and R2, R3 in Ventas give rows 1 Compras,
                ' 2 R1, 3 Ventas, 4 R2, 5 R3. The id 0 is what grd_PrvInformes_AfterEdit uses to
                ' ignore category rows.
                If CInt(row("tb2_code")) <> lastCdg Then
                    lastCdg = CInt(row("tb2_code"))
                    nrow += 1
                    .Rows.InsertNode(nrow, 0)
                    .Item(nrow, 1) = 0
                    .Item(nrow, 2) = row("tb2_name").ToString
                    With .Rows(nrow)
                        .HeightDisplay += 3
                    End With
                    .Rows(nrow).Style = .Styles("Subtotal1")
                End If

                'privilegios
                '-----------
                nrow += 1
                ' Each report is a level-1 node that carries its ssr_id in column 1, so AfterEdit
                ' can find its data row.
                .Rows.InsertNode(nrow, 1)

                .Item(nrow, 1) = CInt(row("ssr_id"))
                .Item(nrow, 2) = row("ssr_name").ToString
                With .Rows(nrow)
                    .HeightDisplay += 3
                End With

                .Rows(nrow).Style = .Styles("Fixed")

                lCheck = C1.Win.C1FlexGrid.CheckEnum.Unchecked
                If CBool(row("_Read")) Then
                    lCheck = C1.Win.C1FlexGrid.CheckEnum.Checked
                End If
                ' The state goes both into the cell value and into its check box; the owner-draw
                ' handler blanks the cell text so only the box is drawn.
                .Item(nrow, 3) = lCheck
                .SetCellCheck(nrow, 3, lCheck)

            Next

            ' Sorting would break the tree, whose nesting depends on each child row following its
            ' node.
            .AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
            .EndInit()
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Fills GRD_PRIVILEGIOS from SYS_Options in syo_index order with six booleans per option, then
    ''' builds grd_Privilegios as a tree indented by syo_level. Values come from the group's
    ''' SYS_GROUPOPTIONS row when one exists, otherwise from the option's syo_*_init defaults.
    ''' </summary>
    Private Sub LoadGroupPrivileges()
        Dim cSql As String
        Dim lREAD, lCREATE, LMODIFY, LDELETE, LPRINT, LEXPORT As Boolean
        Dim smnId As Integer
        Dim rTMP As DataRow
        Dim isAdmin As Boolean

        ' Cargo los permisos del Grupo
        '-----------------------------
        isAdmin = Me.P_DBId.Equals(1)

        cSql = "select syp_syo_id, syp_read, syp_create, syp_write, syp_delete, syp_print, syp_export from SYS_GROUPOPTIONS where syp_syg_id = " & Me.P_DBId.ToString
        Dim tTMP As DataTable = Me.P_Data.M_DBSQLExec(cSql, "TMP_PRIVILEGIOS", False, False, Nothing)
        With tTMP
            ' Keyed by option id so that Rows.Find below can match each SYS_Options row, whose
            ' first column is used as that id here and in SalvaPrivilegios.
            .PrimaryKey = New DataColumn() {.Columns("syp_syo_id")}
        End With


        'Carga del grid
        '---------------
        Dim grdPrv As DataTable = Me.P_Data.M_DBSQLExec("select * from SYS_Options order by syo_index", "GRD_PRIVILEGIOS", False, True, Nothing)

        With grdPrv.Columns
            .Add("_Read", GetType(Boolean))
            .Add("_Create", GetType(Boolean))
            .Add("_Write", GetType(Boolean))
            .Add("_Delete", GetType(Boolean))
            .Add("_Print", GetType(Boolean))
            .Add("_Export", GetType(Boolean))
        End With

        lREAD = isAdmin
        lCREATE = isAdmin
        LMODIFY = isAdmin
        LDELETE = isAdmin
        LPRINT = isAdmin
        LEXPORT = isAdmin

        For Each rowpriv As DataRow In grdPrv.Rows
            smnId = CInt(rowpriv("syo_level")) '0 no Top 1 nivel 2 sub-nivel Top 2 etc
            If isAdmin = False Then 'Toma los datos del grupo
                'LGroup = true  (Leer info de permisos del grupo
                rTMP = tTMP.Rows.Find(rowpriv(0))
                If Not rTMP Is Nothing Then
                    'Puede haber override en esa edicion. 
                    lREAD = CBool(rTMP.Item("syp_read"))
                    LCREATE = CBool(rTMP.Item("syp_create"))
                    LMODIFY = CBool(rTMP.Item("syp_write"))
                    LDELETE = CBool(rTMP.Item("syp_delete"))
                    LPRINT = CBool(rTMP.Item("syp_print"))
                    LEXPORT = CBool(rTMP.Item("syp_export"))
                Else
                    'Initial value por defecto
                    lREAD = CInt(rowpriv("syo_r_init")) = 1
                    LCREATE = CInt(rowpriv("syo_c_init")) = 1
                    LMODIFY = CInt(rowpriv("syo_w_init")) = 1
                    LDELETE = CInt(rowpriv("syo_d_init")) = 1
                    LPRINT = CInt(rowpriv("syo_p_init")) = 1
                    LEXPORT = CInt(rowpriv("syo_e_init")) = 1

                End If
            End If
            rowpriv("_Read") = lREAD
            rowpriv("_Create") = LCREATE
            rowpriv("_Write") = LMODIFY
            rowpriv("_Delete") = LDELETE
            rowpriv("_Print") = LPRINT
            rowpriv("_Export") = LEXPORT
        Next

        'Formatea grid 
        '-------------
        With grd_Privilegios
            .BeginInit()
            .AutoGenerateColumns = False
            ' Ten columns: 0 fixed, 1 the option name as tree column, 2 to 7 the six check boxes,
            ' 8 the hidden option id and 9 the hidden level.
            .Cols.Count = 10
            .Cols(0).Visible = True
            .DragMode = C1.Win.C1FlexGrid.DragModeEnum.Manual

            .Styles("Normal").Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic)

            With .Styles("Fixed")
                .Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular)
                .Border.Width = 0

            End With

            .HighLight = C1.Win.C1FlexGrid.HighLightEnum.Always
            .ExtendLastCol = False
            .Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.None

            'nNivel de arbol 
            .Tree.Column = 1
            'Mostrar + -
            .Tree.Style = C1.Win.C1FlexGrid.TreeStyleFlags.Simple
            'header grouping
            .AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Custom

            'Celdas editables
            .AllowEditing = True
            .DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw

            'Cargo los datos
            '----------------
            .Rows.Count = 1

            Dim nrow As Integer = 0
            Dim ncolpriv As Integer
            Dim izq As Integer
            Dim smnStyle As C1.Win.C1FlexGrid.CellStyle
            Dim lprivilege As C1.Win.C1FlexGrid.CheckEnum

            'Cabecera (row 0 ya incluida)
            With .Rows(0)
                .HeightDisplay += 3
            End With

            With .Cols(1)
                .AllowEditing = False
                .Name = "syo_name"
                .WidthDisplay = 340
                .Caption = "Opcion / Privilegio"
                .TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter

            End With
            With .Cols(2)
                ' Columns 2 to 7 are named like the added DataTable columns because
                ' grd_Privilegios_AfterEdit writes back through Cols(e.Col).Name.
                .Name = "_Read"
                .AllowEditing = True
                .WidthDisplay = 60
                .Caption = "Acceso"
                .ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter
            End With
            With .Cols(3)
                .Name = "_Create"
                .AllowEditing = True
                .WidthDisplay = 60
                .Caption = "Crear"
                .ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter
            End With
            With .Cols(4)
                .Name = "_Write"
                .AllowEditing = True
                .WidthDisplay = 60
                .Caption = "Modificar"
                .ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter
            End With
            With .Cols(5)
                .Name = "_Delete"
                .AllowEditing = True
                .WidthDisplay = 60
                .Caption = "Borrar"
                .ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter
            End With
            With .Cols(6)
                .Name = "_Print"
                .AllowEditing = True
                .WidthDisplay = 60
                .Caption = "Imprimir"
                .ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter
            End With
            With .Cols(7)
                .Name = "_Export"
                .AllowEditing = True
                .WidthDisplay = 60
                .Caption = "Exportar"
                .ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter
            End With

            ' With ten columns, Count - 2 and Count - 1 are columns 8 and 9. Column 8 is named
            ' n_id so that AfterEdit can read the option id from the grid row.
            With .Cols(.Cols.Count - 2)
                .Name = "n_id"
                .Caption = "Id"
                .Visible = False
            End With
            With .Cols(.Cols.Count - 1)
                .Caption = "Nivel"
                .Visible = False
            End With
            'Rellena los datos
            '-----------------
            For Each row As DataRow In Me.P_Data.Tables("GRD_PRIVILEGIOS").Rows
                'menus
                nrow += 1
                ' The tree indent is syo_level minus one, so a level-1 option is a root node and a
                ' level-3 option sits two levels down. Options with syo_submnu = 1 get the
                ' Subtotal1 style.
                izq = CInt(row("syo_level")) - 1
                smnStyle = .Styles("Fixed")
                If CInt(row("syo_submnu")) = 1 Then
                    smnStyle = .Styles("Subtotal1")
                End If

                .Rows.InsertNode(nrow, izq)

                .Item(nrow, 1) = row("syo_name").ToString
                With .Rows(nrow)
                    .HeightDisplay += 3
                End With
                .Rows(nrow).Style = smnStyle
                'privilegios
                '-----------

                For ncolpriv = 2 To 7
                    If CInt(row(ncolpriv + 4)) = 2 Then
                        lprivilege = C1.Win.C1FlexGrid.CheckEnum.None
                    Else
                        If CBool(row(ncolpriv + 11)) Then
                            lprivilege = C1.Win.C1FlexGrid.CheckEnum.Checked
                        Else
                            lprivilege = C1.Win.C1FlexGrid.CheckEnum.Unchecked

                        End If
                    End If
                    .Item(nrow, ncolpriv) = lprivilege
                    .SetCellCheck(nrow, ncolpriv, lprivilege)
                Next

                ' Column 8 holds the option id and column 9 the level, both hidden.
                .Item(nrow, 8) = row("syo_id")
                .Item(nrow, 9) = row("syo_level")


            Next

            .AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
            .EndInit()
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Loads every user into Grd_Usuarios and sets marca and marca_orig to whether the user belongs
    ''' to this group, so that a later change shows as a difference between the two. The user and
    ''' membership table names depend on P_App_DataBaseType and match those used in SalvaUsuarios.
    ''' </summary>
    Private Sub LoadGroupUsers()
        'Carga de los usuarios
        Dim cSql As String
        Dim cWhere As String
        If Me.P_App.P_App_DataBaseType = BrisaNex.BrisaNex.ET_DDDBBType.Sql2000 Then
            cSql = "select syu_id, syu_name from SYS_USER order by syu_name"
        Else
            cSql = "select syu_id, syu_name from SYS_US order by syu_name"
        End If

        Dim nColMarca, nColMarcaOrig As Integer
        Dim TDATA As DataTable = Me.P_Data.M_DBSQLExec(cSql, "Grd_Usuarios", False, True, Nothing)

        With TDATA.Columns
            nColMarca = .Add("marca", Type.GetType("System.Boolean")).Ordinal
            nColMarcaOrig = .Add("marca_orig", Type.GetType("System.Boolean")).Ordinal
        End With


        'Carga de los grupos de un usuario
        If Me.P_App.P_App_DataBaseType = BrisaNex.BrisaNex.ET_DDDBBType.Sql2000 Then
            cSql = "select syx_syu_id from SYS_GROUPUSER where syx_syg_id = " & Me.P_DBId.ToString
        Else
            cSql = "select syx_syu_id from SYS_GRUS where syx_syg_id = " & Me.P_DBId.ToString
        End If

        Dim sqlrt As DataTable = Me.P_Data.M_DBSQLExec(cSql, "SQLRESULT", False, False, Nothing)
        'compara grupos y permisos
        cWhere = "syx_syu_id = {0}"
        For Each row As DataRow In TDATA.Rows
            Dim ltrobado As Boolean = sqlrt.Select(String.Format(cWhere, row(0))).Length > 0
            row(nColMarca) = ltrobado
            row(nColMarcaOrig) = ltrobado
        Next
        grd_Usuarios.M_GrdReset2(Me.P_Data.Tables("Grd_Usuarios"))
    End Sub
    ''' <summary>
    ''' Stages membership changes by comparing marca with marca_orig for each user. M_DBCreate first
    ''' loads this group's stored rows into a table named after the membership table, and appended
    ''' and deleted rows are kept there.
    ''' </summary>
    Private Sub SalvaUsuarios()
        Dim TabRef As DataTable
        Dim TabGru As DataTable
        Dim i, j, UsrId As Integer
        Dim selected, isSelected As Boolean
        Dim cTable As String
        If Me.P_App.P_App_DataBaseType = BrisaNex.BrisaNex.ET_DDDBBType.Sql2000 Then
            cTable = "Sys_GroupUser"
        Else
            cTable = "Sys_GrUs"
        End If

        Me.P_Data.M_DBCreate(cTable, "syx_syg_id = " & Me.P_DBId.ToString, CType(Nothing, SqlClient.SqlParameter()))

        TabRef = Me.P_Data.Tables("Grd_Usuarios")
        TabGru = Me.P_Data.Tables(cTable)

        For i = 0 To TabRef.Rows.Count - 1
            selected = CBool(TabRef.Rows(i).Item("marca"))
            isSelected = CBool(TabRef.Rows(i).Item("marca_Orig"))
            UsrId = CInt(TabRef.Rows(i)(0))
            ' For a newly ticked user, a row is appended and, taken as the table's last row,
            ' filled with the group and user ids and flagged Q_Updated. Example: user 12 going
            ' from unticked to ticked gets a new row, while user 4 going from ticked to unticked
            ' has its first matching row flagged Q_Deleted. Users whose two flags agree are
            ' skipped.
            If selected AndAlso Not isSelected Then
                Me.P_Data.M_DBAppend(cTable, 1, True)
                j = TabGru.Rows.Count - 1
                Dim rTMP As DataRow = TabGru.Rows(j)
                rTMP.Item("syx_syg_id") = Me.P_DBId
                rTMP.Item("syx_syu_id") = UsrId
                rTMP.Item("Q_Updated") = True

            ElseIf Not selected And isSelected Then
                For j = 0 To TabGru.Rows.Count - 1
                    If CInt(TabGru.Rows(j).Item("syx_syu_id")) = UsrId Then
                        TabGru.Rows(j).Item("Q_Deleted") = True
                        Exit For
                    End If
                Next
            End If
        Next

    End Sub
    ''' <summary>
    ''' Stages option privileges. For each GRD_PRIVILEGIOS row, the six booleans become 0 or 1 and
    ''' are compared with this group's Sys_GroupOptions row for that option, which is appended first
    ''' if missing. All six are written, and Q_Updated set, only when at least one differs, so
    ''' unchanged options are not rewritten. Skipped when the privilege table was never loaded.
    ''' </summary>
    Private Sub SalvaPrivilegios()
        Dim i As Integer
        Dim syoId, syoPrvOrig As Integer
        Dim syoPrvRead, syoPrvCreate, syoPrvWrite, syoPrvDelete, syoPrvPrint, syoPrvExport As Integer


        'Salva Privilegios
        '-----------------
        If Not Me.P_Data.Tables("Grd_Privilegios") Is Nothing Then

            Me.M_DBCreate("Sys_GroupOptions", "syp_syg_id = " & Me.P_DBId.ToString)
            Dim ColRef As Integer = Me.P_Data.Tables("Sys_GroupOptions").Columns.IndexOf("syp_syo_id")
            For Each row As DataRow In Me.P_Data.Tables("Grd_Privilegios").Rows
                syoId = CInt(row(0))

                syoPrvRead = CInt(IIf(CBool(row("_Read")), 1, 0))
                syoPrvCreate = CInt(IIf(CBool(row("_Create")), 1, 0))
                syoPrvWrite = CInt(IIf(CBool(row("_Write")), 1, 0))
                syoPrvDelete = CInt(IIf(CBool(row("_Delete")), 1, 0))
                syoPrvPrint = CInt(IIf(CBool(row("_Print")), 1, 0))
                syoPrvExport = CInt(IIf(CBool(row("_Export")), 1, 0))

                'Busca fila grupo_opcion
                '------------------------
                syoPrvOrig = -1
                With Me.P_Data.Tables("Sys_GroupOptions")

                    ' Linear search by option id in the column found through ColRef; syoPrvOrig
                    ' stays -1 when the group has no row for that option.
                    For i = 0 To .Rows.Count - 1
                        If CInt(.Rows(i).Item(ColRef)) = syoId Then
                            syoPrvOrig = i
                            Exit For
                        End If
                    Next
                    If syoPrvOrig = -1 Then
                        Me.M_DBAppend("Sys_GroupOptions")
                        syoPrvOrig = .Rows.Count - 1
                        With .Rows(syoPrvOrig)
                            .Item("syp_syg_id") = Me.P_DBId
                            .Item("syp_syo_id") = syoId
                            .Item("Q_Updated") = True
                        End With
                    End If

                    With .Rows(syoPrvOrig)
                        ' Example: stored 1,1,0,0,0,0 against grid 1,0,0,0,0,0 differs in create,
                        ' so all six columns are written and the row is flagged.
                        If CInt(.Item("syp_read")) <> syoPrvRead OrElse CInt(.Item("syp_create")) <> syoPrvCreate OrElse CInt(.Item("syp_write")) <> syoPrvWrite _
                            OrElse CInt(.Item("syp_delete")) <> syoPrvDelete OrElse CInt(.Item("syp_print")) <> syoPrvPrint OrElse CInt(.Item("syp_export")) <> syoPrvExport Then
                            .Item("syp_read") = syoPrvRead
                            .Item("syp_create") = syoPrvCreate
                            .Item("syp_write") = syoPrvWrite
                            .Item("syp_delete") = syoPrvDelete
                            .Item("syp_print") = syoPrvPrint
                            .Item("syp_export") = syoPrvExport
                            .Item("Q_Updated") = True

                        End If
                    End With

                End With

            Next

        End If
    End Sub
    ''' <summary>
    ''' Stages server report access the same way as SalvaPrivilegios, with a single ssg_nAllow value
    ''' per report taken from _Read. Category nodes exist only in the grid, not in
    ''' GRD_SRVREPORTPRIV, so only reports get rows. Skipped when the report table was never built.
    ''' </summary>
    Private Sub SalvaSrvReportsPrivilegios()
        Dim i As Integer
        Dim ssrid, ssgPrvOrig As Integer
        Dim ssgAllow As Integer

        'Salva Privilegios
        '-----------------
        If Not Me.P_Data.Tables("GRD_SRVREPORTPRIV") Is Nothing Then

            Me.M_DBCreate("Sys_SSRSGroup", "ssg_syg_id = " & Me.P_DBId.ToString)

            Dim ColRef As Integer = Me.P_Data.Tables("Sys_SSRSGroup").Columns.IndexOf("ssg_ssr_id")
            For Each row As DataRow In Me.P_Data.Tables("GRD_SRVREPORTPRIV").Rows
                ssrid = CInt(row(0))

                ssgAllow = CInt(IIf(CBool(row("_Read")), 1, 0))


                'Busca fila grupo_opcion
                '------------------------
                ssgPrvOrig = -1
                With Me.P_Data.Tables("Sys_SSRSGroup")

                    For i = 0 To .Rows.Count - 1
                        If CInt(.Rows(i).Item(ColRef)) = ssrid Then
                            ssgPrvOrig = i
                            Exit For
                        End If
                    Next
                    If ssgPrvOrig = -1 Then
                        Me.M_DBAppend("Sys_SSRSGroup")
                        ssgPrvOrig = .Rows.Count - 1
                        With .Rows(ssgPrvOrig)
                            .Item("ssg_syg_id") = Me.P_DBId
                            .Item("ssg_ssr_id") = ssrid
                            .Item("Q_Updated") = True
                        End With
                    End If

                    With .Rows(ssgPrvOrig)
                        ' Only a changed allow value flags the row; a newly appended row is
                        ' compared against whatever value it holds after the append.
                        If CInt(.Item("ssg_nAllow")) <> ssgAllow Then
                            .Item("ssg_nAllow") = ssgAllow
                            .Item("Q_Updated") = True
                        End If
                    End With

                End With

            Next

        End If
    End Sub
    ''' <summary>
    ''' For group 1, refuses the edit (P_ValidOk False) when the grid's selected row, below the
    ''' header, has user id 1, so that user's membership cannot be changed there. It tests the
    ''' selected row rather than nRow.
    ''' </summary>
    Private Sub grd_Usuarios_E_ControlValid(ByVal nRow As Integer, ByVal nCol As Integer, ByVal cValue As String) Handles grd_Usuarios.E_ControlValid
        'No deselecciona el usuario administrator
        If Me.P_DBId = 1 Then
            If nRow > 0 AndAlso CInt(grd_Usuarios.M_GrdGetSelectedRow(0).Item(0)) = 1 Then
                grd_Usuarios.P_ValidOk = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Copies the edited check box back into GRD_PRIVILEGIOS: the grid row's hidden n_id finds the
    ''' data row by syo_id, and the grid column's name picks the flag column. It also sets P_Updated
    ''' so the form treats the record as changed.
    ''' </summary>
    Private Sub grd_Privilegios_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grd_Privilegios.AfterEdit
        Me.P_Updated = True
        Dim smyId As Integer = CInt(grd_Privilegios.Rows(e.Row)("n_id"))
        Dim rRow As DataRow = Me.P_Data.Tables("Grd_Privilegios").Select("syo_id=" & smyId.ToString)(0)
        rRow(grd_Privilegios.Cols(e.Col).Name) = (grd_Privilegios.GetCellCheck(e.Row, e.Col) = C1.Win.C1FlexGrid.CheckEnum.Checked)
    End Sub

    ''' <summary>
    ''' Blanks the text of the six check columns on data rows, so only the check box image is drawn.
    ''' </summary>
    Private Sub grd_Privilegios_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles grd_Privilegios.OwnerDrawCell
        If e.Col > 1 AndAlso e.Col < 8 AndAlso e.Row > 0 Then
            e.Text = ""
        End If
    End Sub

    Private Sub grd_PrvInformes_OwnerDrawCell(sender As Object, e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles grd_PrvInformes.OwnerDrawCell
        If e.Col = 3 AndAlso e.Row > 0 Then
            e.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same write-back for report access. Category rows carry id 0 and return before any lookup, so
    ''' only report rows reach GRD_SRVREPORTPRIV.
    ''' </summary>
    Private Sub grd_PrvInformes_AfterEdit(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grd_PrvInformes.AfterEdit
        Me.P_Updated = True
        Dim ssrId As Integer = CInt(grd_PrvInformes.Rows(e.Row)("n_id"))
        If ssrId = 0 Then Return
        Dim rRow As DataRow = Me.P_Data.Tables("GRD_SRVREPORTPRIV").Select("ssr_id=" & ssrId.ToString)(0)
        rRow(grd_PrvInformes.Cols(e.Col).Name) = (grd_PrvInformes.GetCellCheck(e.Row, e.Col) = C1.Win.C1FlexGrid.CheckEnum.Checked)
    End Sub
End Class
End Namespace
