' Works out what the current user may do from SQL tables and applies it to the main form's menus
' and toolbar. The constructor only stores the data object and user configuration.
' M_LoadSecurityRules must run first to fill the shared SecurityRules list with every option and
' its default flags. M_LoadSecurityRulesByUSer then sets each rule's six effective flags, and only
' after that do the menu and toolbar methods read those flags through M_GetRule. Each query comes
' from ConfigPrivExternos when that member is set, otherwise from one of two built-in SQL dialects
' chosen by P_DDBBType.
Imports System.ComponentModel
Imports System.Data.SqlClient

Namespace ET_Security
Public Class ET_Security

#Region "Propiedades"

    ''' <summary>
    ''' Runs every query, and its P_DDBBType selects which of the two SQL dialects is used.
    ''' </summary>
    Dim P_Data As BrisaNex.BrisaNex
    ''' <summary>
    ''' Supplies the user id for the constructor check, the company lookup and the default of
    ''' M_BelongsToAdminGroup.
    ''' </summary>
    Dim P_UsrCfg As ET_SysCfg.ET_UsrCfg

    ''' <summary>
    ''' Filled by M_LoadSecurityRules and never cleared, so a second load appends duplicates and
    ''' M_GetRule keeps returning the first match.
    ''' </summary>
    Dim SecurityRules As New List(Of SecurityRule)

    ''' <summary>
    ''' A non-empty member replaces the matching built-in query, while an empty one keeps the
    ''' default.
    ''' </summary>
    Dim ConfigPrivExternos As ConfigPrivilegiosExternos

#End Region

#Region "Clases y estructuras"

    ''' <summary>
    ''' The *_init columns are defaults used when none of the user's groups has a row for the
    ''' option, and the six Boolean flags hold the effective result.
    ''' </summary>
    Class SecurityRule
        <Description("Id de la regla (syo_id)")>
        Public Property id As Int64
        <Description("Padre al que pertenece la regla")>
        Public Property master As Int32
        <Description("Indica si es un submenú con mas opciones")>
        Public Property submenu As Int16
        <Description("Nivel de la opción")>
        Public Property level As Int32
        <Description("Nombre de la regla")>
        Public Property name As String
        <Description("Indice absoluto para la ordenación")>
        Public Property index As String
        <Description("Valor inicial de acceso y lectura a la opcion")>
        Public Property r_init As Int16 = 0
        <Description("Valor inicial de creacion de elementos")>
        Public Property c_init As Int16 = 0
        <Description("Valor inicial de modificación de elementos")>
        Public Property w_init As Int16 = 0
        <Description("Valor inicial de eliminación de elementos")>
        Public Property d_init As Int16 = 0
        <Description("Valor inicial de impresión de elementos")>
        Public Property p_init As Int16 = 0
        <Description("Valor inicial de exportación de elementos")>
        Public Property e_init As Int16 = 0
        <Description("id del texto del lenguaje")>
        Public Property syl_id As Int32
        <Description("Acceso y lectura a la opcion")>
        Public Property read As Boolean = False
        <Description("Creación de elementos")>
        Public Property create As Boolean = False
        <Description("Modificacion de elementos")>
        Public Property write As Boolean = False
        <Description("Eliminación de elementos")>
        Public Property delete As Boolean = False
        <Description("Impresión de elementos")>
        Public Property print As Boolean = False
        <Description("Exportación de elementos")>
        Public Property export As Boolean = False
    End Class

#End Region

#Region "Metodos publicos"

    ''' <summary>
    ''' Nothing is loaded here. With user id 0 and lUserSecurity true it only shows a warning and
    ''' still finishes, so later queries run with id 0.
    ''' </summary>
    Public Sub New(ByRef oData As BrisaNex.BrisaNex, ByRef oUsrCfg As ET_SysCfg.ET_UsrCfg, lUserSecurity As Boolean, Optional oConfigPrivExternos As ConfigPrivilegiosExternos = Nothing)

        P_Data = oData
        P_UsrCfg = oUsrCfg
        If oConfigPrivExternos.Equals(Nothing) Then
            oConfigPrivExternos = New ConfigPrivilegiosExternos
        End If
        ConfigPrivExternos = oConfigPrivExternos

        If P_UsrCfg.P_UsrId = 0 Then
            If lUserSecurity Then
                MessageBox.Show("ET_Security sin usuario. Pongase en contacto con el administrador", String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If

    End Sub

    Function M_GetAccCompanyIdsAllowedByUser() As String

        Dim Sql, CompanyIds As String
        Dim SqlParameters As SqlClient.SqlParameter()

        ReDim SqlParameters(0)
        ' Both dialects reference the user id as the @losyuid parameter.
        SqlParameters(0) = New SqlParameter("losyuid", P_UsrCfg.P_UsrId)

        ' The other dialect's column is aliased to sya_acy_id so that the loop reads one column
        ' name for either database.
        If P_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.DDDBBTypeBST Then
            Sql = "select sya_acy_id from SYS_USERCOMPANY where sya_check = 1 and sya_syu_id = @losyuid"
        Else
            Sql = "select cip_cia_id as sya_acy_id from cia_perm where cip_deneg = 0 and cip_syu_id = @losyuid"
        End If

        CompanyIds = String.Empty

        'Lanza la sentencia
        For Each oRow As DataRow In P_Data.M_DBSQLExec(Sql, "RESULT", False, False, SqlParameters).Rows
            ' Each id is prefixed with a comma, so rows 3 and 7 build ",3,7", and the Substring
            ' below turns that into "3,7".
            CompanyIds = String.Concat(CompanyIds, ",", oRow.Item("sya_acy_id").ToString)
        Next

        'Si la cadena está vacía es que no se ha devuelto ninguna compañia.
        If CompanyIds.Length > 0 Then
            CompanyIds = CompanyIds.Substring(1)
        Else
            MessageBox.Show("No se encontraron empresas disponibles para el usuario activo. Pongase en contacto con el administrador." + Environment.NewLine + "Usuario: " & P_UsrCfg.P_UsrId,
                            String.Empty,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            ' With no rows the user sees a warning and "0" is returned, so the result is never an
            ' empty string.
            CompanyIds = "0"
        End If

        Return CompanyIds

    End Function

    ''' <summary>
    ''' Columns are read by position, so a custom cSelectOptions query must return thirteen columns
    ''' in this order: id, master, submenu, level, name, index, the six init flags and the language
    ''' text id.
    ''' </summary>
    Sub M_LoadSecurityRules(ByRef sender As ET_F_Main)
        Dim Sql As String
        If String.IsNullOrEmpty(ConfigPrivExternos.cSelectOptions) Then
            If P_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.DDDBBTypeBST Then
                Sql = "select syo_id, syo_master, syo_submnu, syo_level, syo_name, syo_index, syo_r_init, syo_c_init, syo_w_init, syo_d_init, syo_p_init, syo_e_init, syo_syl_id from SYS_Options order by syo_index"
            Else
                Sql = "select syo_id, syo_master, syo_menu, syo_level, syo_name, '' as syo_index, syo_R_nace, syo_W_nace, syo_W_nace, syo_W_nace, syo_P_nace, syo_P_nace, 0 as syo_syl_id from SYS_Opcion order by syo_master"
            End If
        Else
            Sql = ConfigPrivExternos.cSelectOptions
        End If

        Dim Dt As DataTable

        Dim Rule As SecurityRule

        Dt = P_Data.M_DBSQLExec(Sql, "TMP_OPTIONS", False, False, Nothing)

        For Each oRow As DataRow In Dt.Rows
            Rule = New SecurityRule
            ' These columns are converted implicitly from Object, so a DBNull in id, master, level
            ' or syl_id fails the conversion.
            Rule.id = oRow.Item(0)
            Rule.master = oRow.Item(1)
            ' CSByte narrows each flag value, so a value outside -128..127 raises an
            ' OverflowException.
            Rule.submenu = CSByte(oRow.Item(2))
            Rule.level = oRow.Item(3)
            ' ToString turns DBNull into an empty string, so name and index accept nulls.
            Rule.name = oRow.Item(4).ToString
            Rule.index = oRow.Item(5).ToString
            Rule.r_init = CSByte(oRow.Item(6))
            Rule.c_init = CSByte(oRow.Item(7))
            Rule.w_init = CSByte(oRow.Item(8))
            Rule.d_init = CSByte(oRow.Item(9))
            Rule.p_init = CSByte(oRow.Item(10))
            Rule.e_init = CSByte(oRow.Item(11))
            Rule.syl_id = oRow.Item(12)
            SecurityRules.Add(Rule)
        Next
        Dt = Nothing

    End Sub

    ''' <summary>
    ''' Admins get every flag set without a privilege query. Other users get a flag when any of
    ''' their group rows for the option grants it, or the option's init values when no row exists.
    ''' </summary>
    Sub M_LoadSecurityRulesByUSer(ByRef sender As ET_F_Main)
        Dim AdminUser As Boolean = M_BelongsToAdminGroup(sender.P_App_UsrCfg.P_UsrId)

        Dim Sql As String
        Dim aParams As SqlParameter()
        Dim Dt As DataTable = Nothing

        Dim RuleDr As DataRow()

        Dim HasRead, HasCreate, HasWrite, HasDelete, HasPrint, HasExport As Boolean

        ' Dt stays Nothing for admins, and the loop below only reads it when AdminUser is false.
        If Not AdminUser Then
            ReDim aParams(0)
            aParams(0) = New SqlParameter("losyxsyuid", sender.P_App_UsrCfg.P_UsrId)
            If String.IsNullOrEmpty(ConfigPrivExternos.cSelectGroupOptions) Then
                If P_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.DDDBBTypeBST Then
                    Sql = "select syp_syo_id, syp_read, syp_create, syp_write, syp_delete, syp_print, syp_export from Sys_GroupOptions, Sys_GroupUser where syp_syg_id = syx_syg_id and syx_syu_id = @losyxsyuid"
                Else
                    ' This dialect has no separate create, delete or export columns, so create and
                    ' delete mirror write and export mirrors print.
                    Sql = "select syp_syo_id, syp_read, syp_write as syp_create, syp_write, syp_write as syp_delete, syp_print, syp_print as syp_export from Sys_GrOp inner join Sys_GrUs on syp_syg_id = syx_syg_id where syx_syu_id = @losyxsyuid"
                End If
            Else
                ' A custom query must use the @losyxsyuid parameter and return the columns
                ' syp_syo_id, syp_read, syp_create, syp_write, syp_delete, syp_print and
                ' syp_export, because rows are filtered and read by these names.
                Sql = ConfigPrivExternos.cSelectGroupOptions
            End If
            Dt = P_Data.M_DBSQLExec(Sql, "TMP_PRIVILEGIOS", False, False, aParams)
        End If

        For Each secRule As SecurityRule In SecurityRules

            HasRead = AdminUser
            HasCreate = AdminUser
            HasWrite = AdminUser
            HasDelete = AdminUser
            HasPrint = AdminUser
            HasExport = AdminUser

            If Not AdminUser Then
                ' Filters the already fetched privileges in memory for each option, so one query
                ' serves all rules.
                RuleDr = Dt.Select("syp_syo_id = " & secRule.id.ToString)

                If RuleDr.Length > 0 Then
                    'Pueden haber más de una fila por opción y usuario. Cogemos el último valor marcado para cada permiso.
                    For Each Row As DataRow In RuleDr
                        ' A flag only changes from false to true, so a grant in any row survives
                        ' later rows that deny it. For example, rows with read=0 then read=1 give
                        ' read=true. The loop stops early once all six flags are true.
                        If Not HasRead Then HasRead = Row.Item("syp_read")
                        If Not HasCreate Then HasCreate = Row.Item("syp_create")
                        If Not HasWrite Then HasWrite = Row.Item("syp_write")
                        If Not HasDelete Then HasDelete = Row.Item("syp_delete")
                        If Not HasPrint Then HasPrint = Row.Item("syp_print")
                        If Not HasExport Then HasExport = Row.Item("syp_export")
                        If HasRead AndAlso HasCreate AndAlso HasWrite AndAlso HasDelete AndAlso HasPrint AndAlso HasExport Then Exit For
                    Next
                Else
                    ' Only an init value of exactly 1 grants the permission, while 0, 2 or -1 do
                    ' not.
                    HasRead = secRule.r_init = 1
                    HasCreate = secRule.c_init = 1
                    HasWrite = secRule.w_init = 1
                    HasDelete = secRule.d_init = 1
                    HasPrint = secRule.p_init = 1
                    HasExport = secRule.e_init = 1
                End If
            End If

            secRule.read = HasRead
            secRule.create = HasCreate
            secRule.write = HasWrite
            secRule.delete = HasDelete
            secRule.print = HasPrint
            secRule.export = HasExport

        Next

    End Sub

    ''' <summary>
    ''' Admins leave the menu as it is. For everyone else, every top-level item and, recursively,
    ''' its drop-down items are enabled or disabled.
    ''' </summary>
    Sub M_SetSecurityRulesMainMenu(sender As ET_F_Main, ByRef MainMenu As MenuStrip)
        Dim AdminUser As Boolean = M_BelongsToAdminGroup(sender.P_App_UsrCfg.P_UsrId)

        If AdminUser Then Exit Sub

        For Each Item As ToolStripItem In MainMenu.Items
            SetSecurityRulesMainMenuSub(Item)
        Next

    End Sub

    ''' <summary>
    ''' Items that are not ToolStripMenuItem, such as separators, are skipped along with anything
    ''' beneath them. A Tag that parses to a non-zero option id enables the item only if that rule
    ''' exists and grants read. An empty, non-numeric or zero Tag leaves it enabled, and a Tag of
    ''' "12 " trims to id 12.
    ''' </summary>
    Private Sub SetSecurityRulesMainMenuSub(item As Object)
        Dim menu As ToolStripMenuItem = TryCast(item, ToolStripMenuItem)
        If menu Is Nothing Then Return

        Dim lEnabled As Boolean = True

        If menu.Tag IsNot Nothing AndAlso menu.Tag.ToString.Length > 0 Then
            Dim nSyoId As Integer
            Integer.TryParse(CStr(menu.Tag).TrimEnd, nSyoId)

            If nSyoId <> 0 Then
                lEnabled = False
                Dim Rule As SecurityRule = M_GetRule(nSyoId)
                If Rule IsNot Nothing AndAlso Rule.read Then
                    lEnabled = True
                End If
            End If
        End If

        ' Children are still visited when the parent is disabled, so each child gets its own
        ' state.
        menu.Enabled = lEnabled

        For Each subItem As Object In menu.DropDownItems
            SetSecurityRulesMainMenuSub(subItem)
        Next

    End Sub

    ''' <summary>
    ''' Only top-level toolbar items are checked, with no recursion. A Tag converted by CInt to a
    ''' positive id needs the rule's read flag, while a missing, zero or negative Tag leaves the
    ''' item enabled.
    ''' </summary>
    Sub M_SetSecurityRulesToolBar(sender As ET_F_Main, ByRef oToolStrip1 As System.Windows.Forms.ToolStrip)
        Dim AdminUser As Boolean = M_BelongsToAdminGroup(sender.P_App_UsrCfg.P_UsrId)

        If AdminUser Then Exit Sub

        Dim EnabledState As Boolean

        With oToolStrip1
            For Each Item As ToolStripItem In .Items
                EnabledState = True
                'Si el item no tiene menu asociado, es que SIEMPRE debe estar activo.
                'Ej: Salir de la aplicacion.
                If Item.Tag IsNot Nothing AndAlso CInt(Item.Tag) > 0 Then
                    EnabledState = False
                    Dim nSyoId As Integer = CInt(Item.Tag)
                    If nSyoId <> 0 Then
                        Dim Rule As SecurityRule = M_GetRule(nSyoId)
                        If Rule IsNot Nothing AndAlso Rule.read Then EnabledState = True
                    End If
                End If
                Item.Enabled = EnabledState
            Next
        End With

    End Sub

    ''' <summary>
    ''' -1 stands for the constructor's user, and id 1 counts as admin without any query. Any other
    ''' id is admin when it has at least one row in group 1. The query runs again on every call.
    ''' </summary>
    Function M_BelongsToAdminGroup(Optional nSyuId As Integer = -1) As Boolean
        Dim lIsAdmin As Boolean = False

        If nSyuId = -1 Then nSyuId = P_UsrCfg.P_UsrId
        'Si SyuId es 1, se trata del usuario administrador que SIEMPRE tendrá búscar acceso
        If nSyuId = 1 Then Return True

        Dim sql As String
        Dim aParams(0) As SqlParameter
        aParams(0) = New SqlParameter("losyxsyuid", nSyuId)

        If String.IsNullOrEmpty(ConfigPrivExternos.cSelectGroupUser) Then
            If P_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.DDDBBTypeBST Then
                sql = "select count(*) as n_cnt from Sys_GroupUser where syx_syg_id = 1 and syx_syu_id = @losyxsyuid"
            Else
                sql = "select count(*) as n_cnt from Sys_GrUs where syx_syg_id = 1 and syx_syu_id = @losyxsyuid"
            End If
        Else
            sql = ConfigPrivExternos.cSelectGroupUser
        End If

        ' The reader result is cast to List(Of Object) and its first element is taken as the
        ' count. A custom cSelectGroupUser query must therefore return a count first and use
        ' @losyxsyuid.
        lIsAdmin = CInt(CType(P_Data.M_DBSQLExecReader(sql, aParams), List(Of Object))(0)) > 0

        Return lIsAdmin
    End Function

    ''' <summary>
    ''' Linear search by option id that returns Nothing when nothing matches, which both enabling
    ''' routines treat as no read access.
    ''' </summary>
    Function M_GetRule(nSyoId As Integer) As SecurityRule
        Return SecurityRules.Find(Function(x) x.id = nSyoId)
    End Function

#End Region

End Class
End Namespace
