' Upgrades the database schema step by step and checks whether a newer program version has been
' published. Each Version_1_x function compares the version passed ByRef with its own target. When
' the database is older, it runs DDL and data changes through P_App_Data, then records the new
' number with VersionAvanzaVersion and returns it, so the steps can be chained in ascending order.
' RevisaEndpoints, GetNewSqlTab1 and GetNewSqlTab2 build the SQL that some steps need.
' CompruebaUltimaVersion reads the database version into P_Version, then downloads a remote text
' file asynchronously; its completion handler compares the two numbers. The form's startup events
' open the database settings or pick the initial company.
Imports System.IO
Imports QuaneDex
Imports System.Net
Imports System.ComponentModel
Imports System.Data.SqlClient


Partial Public Class _WinMain
    Inherits ET_F_Main

    'Version de la aplicación

    'Requerido por el Diseñador de Windows Forms

    '-----------------------------------------------------------------------------------------------------
    Private Function Version_1_9(ByRef nVersion As Single) As Single

        ' Target version of this step. Nothing is applied unless the incoming number is strictly
        ' lower.
        Dim ndb As Single = 1.9

        'Si el numero de versión de la BBDD es inferior a la actual hay que actualizarla
        If nVersion < ndb Then
            Dim sql As String
            Dim lRet As Boolean
            Dim dt As DataTable

            ' lRet starts True so the first table block runs. Every later block is gated on it, so
            ' the first failing statement skips all remaining blocks and the version is not
            ' advanced.
            lRet = True


            If lRet Then
                ' COL_LENGTH returns NULL for a missing column, so this query yields one row only
                ' when ife_sucnif does not exist yet and no rows when it does. This makes each
                ' table block rerunnable, but only the first column is probed: if ife_sucnif
                ' exists, the other six are assumed to exist too.
                sql = "IF COL_LENGTH('dbo.Inv_Emitida', 'ife_sucnif') IS NULL BEGIN select 0 as n_exists END"
                dt = P_App_Data.M_DBSQLExec(sql, "T_EXITST", False, False, Nothing)
                ' One row means the column is absent and the three-stage change below must run.
                If dt.Rows.Count = 1 Then
                    ' The columns are added nullable first. SQL Server cannot add a NOT NULL
                    ' column without a default to a table that already holds rows.
                    sql = " alter table Inv_Emitida add ife_sucnif varchar(20) " &
                      " alter table Inv_Emitida add ife_sucnam varchar(60) " &
                      " alter table Inv_Emitida add ife_refext varchar(60) " &
                      " alter table Inv_Emitida add ife_art61d bit " &
                      " alter table Inv_Emitida add ife_art723 bit " &
                      " alter table Inv_Emitida add ife_tergas bit " &
                      " alter table Inv_Emitida add ife_ggered bit "
                    lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

                    If lRet Then
                        ' Existing rows are filled with empty text or 0. Without this, the NOT
                        ' NULL alter below would fail on the NULLs left by the add.
                        sql = " Update Inv_Emitida set ife_sucnif = '' " &
                        " Update Inv_Emitida set ife_sucnam = '' " &
                        " Update Inv_Emitida set ife_refext  = '' " &
                          " Update Inv_Emitida set ife_art61d = 0 " &
                          " Update Inv_Emitida set ife_art723 = 0 " &
                          " Update Inv_Emitida set ife_tergas = 0 " &
                          " Update Inv_Emitida set ife_ggered = 0 "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If

                    If lRet Then
                        ' Only after every row has a value can the columns be tightened to NOT
                        ' NULL. Sizes must match the add above, or the column type changes.
                        sql = " alter table Inv_Emitida alter column ife_sucnif varchar(20) not null " &
                        " alter table Inv_Emitida alter column ife_sucnam varchar(60) not null " &
                        " alter table Inv_Emitida alter column ife_refext varchar(60) not null " &
                          " alter table Inv_Emitida alter column ife_art61d bit not null " &
                          " alter table Inv_Emitida alter column ife_art723 bit not null " &
                          " alter table Inv_Emitida alter column ife_tergas bit not null " &
                          " alter table Inv_Emitida alter column ife_ggered bit not null "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If
                End If
            End If

            If lRet Then
                ' Same probe-add-fill-tighten sequence for Inv_Recibida, with five columns instead
                ' of seven. Only ifr_sucnif is probed.
                sql = "IF COL_LENGTH('dbo.Inv_Recibida', 'ifr_sucnif') IS NULL BEGIN select 0 as n_exists END"
                dt = P_App_Data.M_DBSQLExec(sql, "T_EXITST", False, False, Nothing)
                If dt.Rows.Count = 1 Then
                    sql = " alter table Inv_Recibida add ifr_sucnif varchar(20) " &
                        " alter table Inv_Recibida add ifr_sucnam varchar(60) " &
                          " alter table Inv_Recibida add ifr_refext varchar(60) " &
                        " alter table Inv_Recibida add ifr_art723 bit" &
                        " alter table Inv_Recibida add ifr_ggered bit"
                    lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

                    If lRet Then
                        sql = " Update Inv_Recibida set ifr_sucnif  = '' " &
                          " Update Inv_Recibida set ifr_sucnam  = '' " &
                          " Update Inv_Recibida set ifr_refext  = '' " &
                          " Update Inv_Recibida set ifr_art723 = 0 " &
                          " Update Inv_Recibida set ifr_ggered = 0 "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If

                    If lRet Then
                        sql = " alter table Inv_Recibida alter column ifr_sucnif varchar(20) not null " &
                        " alter table Inv_Recibida alter column ifr_sucnam varchar(60) not null" &
                        " alter table Inv_Recibida alter column ifr_refext varchar(60) not null " &
                          " alter table Inv_Recibida alter column ifr_art723 bit not null " &
                          " alter table Inv_Recibida alter column ifr_ggered bit not null "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If

                End If
            End If

            If lRet Then
                ' Inv_BienInversion gets four text columns, including ibi_regfac. All of them are
                ' filled with empty text before being made NOT NULL.
                sql = "IF COL_LENGTH('dbo.Inv_BienInversion', 'ibi_sucnif') IS NULL BEGIN select 0 as n_exists END"
                dt = P_App_Data.M_DBSQLExec(sql, "T_EXITST", False, False, Nothing)
                If dt.Rows.Count = 1 Then
                    sql = " alter table Inv_BienInversion add ibi_sucnif varchar(20) " &
                        " alter table Inv_BienInversion add ibi_sucnam varchar(60) " &
                          " alter table Inv_BienInversion add ibi_refext varchar(60) " &
                          " alter table Inv_BienInversion add ibi_regfac varchar(60) "
                    lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

                    If lRet Then
                        sql = " Update Inv_BienInversion set ibi_sucnif  = '' " &
                          " Update Inv_BienInversion set ibi_sucnam = '' " &
                          " Update Inv_BienInversion set ibi_refext = '' " &
                          " Update Inv_BienInversion set ibi_regfac = '' "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If

                    If lRet Then
                        sql = " alter table Inv_BienInversion alter column ibi_sucnif varchar(20) not null " &
                        " alter table Inv_BienInversion alter column ibi_sucnam varchar(60) not null " &
                          " alter table Inv_BienInversion alter column ibi_refext varchar(60) not null " &
                          " alter table Inv_BienInversion alter column ibi_regfac varchar(60) not null "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If

                End If
            End If

            If lRet Then
                ' Inv_OpIntracom gets four text columns and one bit. The bit is filled with 0 and
                ' the text columns with empty text.
                sql = "IF COL_LENGTH('dbo.Inv_OpIntracom', 'iop_sucnif') IS NULL BEGIN select 0 as n_exists END"
                dt = P_App_Data.M_DBSQLExec(sql, "T_EXITST", False, False, Nothing)
                If dt.Rows.Count = 1 Then
                    sql = " alter table Inv_OpIntracom add iop_sucnif varchar(20) " &
                        " alter table Inv_OpIntracom add iop_sucnam varchar(60) " &
                          " alter table Inv_OpIntracom add iop_refext varchar(60) " &
                        " alter table Inv_OpIntracom add iop_regfac varchar(60) " &
                        " alter table Inv_OpIntracom add iop_ggered bit"
                    lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

                    If lRet Then
                        sql = " Update Inv_OpIntracom set iop_sucnif  = '' " &
                          " Update Inv_OpIntracom set iop_sucnam = '' " &
                          " Update Inv_OpIntracom set iop_refext = '' " &
                          " Update Inv_OpIntracom set iop_regfac = '' " &
                          " Update Inv_OpIntracom set iop_ggered = 0 "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If

                    If lRet Then
                        sql = " alter table Inv_OpIntracom alter column iop_sucnif varchar(20) not null " &
                        " alter table Inv_OpIntracom alter column iop_sucnam varchar(60) not null " &
                          " alter table Inv_OpIntracom alter column iop_refext varchar(60) not null " &
                          " alter table Inv_OpIntracom alter column iop_regfac varchar(60) not null " &
                          " alter table Inv_OpIntracom alter column iop_ggered bit not null"
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If

                End If
            End If

            If lRet Then
                ' The remaining tables, from here on, only get the pair sucnif/sucnam, following
                ' the same three stages.
                sql = "IF COL_LENGTH('dbo.Inv_AgenciaViajes', 'iav_sucnif') IS NULL BEGIN select 0 as n_exists END"
                dt = P_App_Data.M_DBSQLExec(sql, "T_EXITST", False, False, Nothing)
                If dt.Rows.Count = 1 Then
                    sql = " alter table Inv_AgenciaViajes add iav_sucnif varchar(20) " &
                        " alter table Inv_AgenciaViajes add iav_sucnam varchar(60) "
                    lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

                    If lRet Then
                        sql = " Update Inv_AgenciaViajes set iav_sucnif = '' " &
                          " Update Inv_AgenciaViajes set iav_sucnam = '' "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If

                    If lRet Then
                        sql = " alter table Inv_AgenciaViajes alter column iav_sucnif varchar(20) not null " &
                        " alter table Inv_AgenciaViajes alter column iav_sucnam varchar(60) not null "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If
                End If
            End If

            If lRet Then
                ' Same two-column pattern for Inv_CobroMetalico.
                sql = "IF COL_LENGTH('dbo.Inv_CobroMetalico', 'icm_sucnif') IS NULL BEGIN select 0 as n_exists END"
                dt = P_App_Data.M_DBSQLExec(sql, "T_EXITST", False, False, Nothing)
                If dt.Rows.Count = 1 Then
                    sql = " alter table Inv_CobroMetalico add icm_sucnif varchar(20) " &
                        " alter table Inv_CobroMetalico add icm_sucnam varchar(60) "
                    lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

                    If lRet Then
                        sql = " Update Inv_CobroMetalico set icm_sucnif = '' " &
                          " Update Inv_CobroMetalico set icm_sucnam = '' "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If

                    If lRet Then
                        sql = " alter table Inv_CobroMetalico alter column icm_sucnif varchar(20) not null " &
                        " alter table Inv_CobroMetalico alter column icm_sucnam varchar(60) not null "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If
                End If
            End If

            If lRet Then
                ' Same two-column pattern for Inv_OpSeguro. This is the last schema block of this
                ' step.
                sql = "IF COL_LENGTH('dbo.Inv_OpSeguro', 'ios_sucnif') IS NULL BEGIN select 0 as n_exists END"
                dt = P_App_Data.M_DBSQLExec(sql, "T_EXITST", False, False, Nothing)
                If dt.Rows.Count = 1 Then
                    sql = " alter table Inv_OpSeguro add ios_sucnif varchar(20) " &
                        " alter table Inv_OpSeguro add ios_sucnam varchar(60) "
                    lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

                    If lRet Then
                        sql = " Update Inv_OpSeguro set ios_sucnif = '' " &
                          " Update Inv_OpSeguro set ios_sucnam = '' "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If

                    If lRet Then
                        sql = " alter table Inv_OpSeguro alter column ios_sucnif varchar(20) not null " &
                        " alter table Inv_OpSeguro alter column ios_sucnam varchar(60) not null "
                        lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                    End If
                End If
            End If

            If lRet Then
                ' Adds one payment-medium row (id 5) and one receipt-type row (id 12). The write
                ' result is not assigned to lRet, so a failure here does not stop the version from
                ' advancing. Nothing guards against the rows already existing.
                sql = " Insert into Sys_TipoMedio (stm_id, stm_code, stm_text) values (5, '05', 'Por domiciliación') " &
                      "Insert into Sys_TipoReci (stc_id, stc_code, stc_text) values (12, 'LC', 'Aduanas - Liquidación complementaria')"
                P_App_Data.M_DBSQLWrite(sql, Nothing)
            End If

            If lRet Then
                ' On any earlier failure nVersion is left unchanged here rather than reset to 0 as
                ' in Version_1_5 to Version_1_7.
                nVersion = ndb
                VersionAvanzaVersion(nVersion)
            End If
        End If

        Return nVersion
    End Function


    '-----------------------------------------------------------------------------------------------------
    Private Function Version_1_8(ByRef nVersion As Single) As Single
        ' Schema-free step: it only records 1.8 when the database is older.
        Dim ndb As Single = 1.8

        'Si el numero de versión de la BBDD es inferior a la actual hay que actualizarla
        If nVersion < ndb Then
            nVersion = ndb
            VersionAvanzaVersion(nVersion)
        End If

        Return nVersion
    End Function

    '-----------------------------------------------------------------------------------------------------
    Private Function Version_1_7(ByRef nVersion As Single) As Single

        Dim ndb As Single = 1.7

        'Si el numero de versión de la BBDD es inferior a la actual hay que actualizarla
        If nVersion < ndb Then
            Dim lRet As Boolean
            Dim sql As String

            lRet = True

            ' Adds ife_numend and ifr_numend with no existence check. On a database that already
            ' has them the add fails, lRet turns False and the step reports 0.
            sql = "alter table Inv_Emitida add ife_numend varchar(60)" &
              " alter table Inv_Recibida add ifr_numend varchar(60) "
            lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

            sql = "update Inv_Emitida set ife_numend = ''" &
              " update Inv_Recibida set ifr_numend = '' "
            ' Each following statement runs only if the previous write succeeded. The fill must
            ' precede the NOT NULL alter for the same reason as in Version_1_9.
            If lRet Then lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)


            sql = "alter table Inv_Emitida alter column ife_numend varchar(60) not null" &
              " alter table Inv_Recibida alter column ifr_numend varchar(60) not null"
            If lRet Then lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

            If lRet Then
                nVersion = ndb
                VersionAvanzaVersion(nVersion)
            Else
                ' On failure both the ByRef argument and the return value become 0.
                nVersion = 0
            End If
        End If

        Return nVersion
    End Function


    '-----------------------------------------------------------------------------------------------------
    Private Function Version_1_6(ByRef nVersion As Single) As Single
        Dim ndb As Single = 1.6
        Dim sql As String
        Dim xTab As DataTable
        Dim xReader As List(Of Object)
        Dim xRow As DataRow
        Dim lRet As Boolean

        'Si el numero de versión de la BBDD es inferior a la actual hay que actualizarla
        If nVersion < ndb Then
            Dim nScc_id As Integer

            lRet = True

            'Solo cuido las empresas que utilizen esta versión ya que usaban endpoints, si ninguna utilizase estaremos en un caso de error en la configuración
            'O bien en una personalizada que no este en mi rama con lo cual los cambios de personalización los hará el que tenga que hacerlos...

            '1.-Saco la entidad que utilizaba 2.201.000 normalmente todas las empresas tenían o el mismo o no tenían ninguno...
            xReader = P_App_Data.M_DBSQLExecReader("select scc_id from Sys_CommCfg where scc_acy_id = 1", Nothing)
            ' Proceeds only when exactly one Sys_CommCfg row has scc_acy_id = 1. With none or
            ' several, nothing is changed, lRet stays True and the version still advances.
            If xReader IsNot Nothing AndAlso xReader.Count = 1 Then

                ' The single returned field is that configuration's scc_id. It becomes the owner
                ' of every endpoint row that already exists.
                nScc_id = CInt(xReader(0))
                ' sep_scc_id ties each endpoint to a communication configuration. It is added
                ' nullable and then filled, as in the other steps.
                sql = "alter table Sys_EndPoint add sep_scc_id int"
                lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

                ' Only rows without an owner are assigned, such as the ids 1000 and 1001 inserted
                ' by Version_1_4.
                sql = " update Sys_EndPoint set sep_scc_id = " & nScc_id.ToString & " where sep_scc_id is null"
                If lRet Then lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

                sql = " alter table Sys_EndPoint alter column sep_scc_id int not null"
                If lRet Then lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)

                'Cojo todas las empresas que no sean la actual y les calculo los endpoints con las cuentas actuales en función de si son demo o no...
                'En algunos casos a lo mejor estaba vacío y acción vacía
                xTab = P_App_Data.M_DBSQLExec("select scc_id from Sys_CommCfg where scc_id <> " & nScc_id.ToString, "TMP_EMPERSAS", False, False, Nothing)
                ' The per-company copy runs only if the column changes succeeded and other
                ' configurations exist.
                If lRet AndAlso xTab IsNot Nothing AndAlso xTab.Rows.Count > 0 Then
                    Dim xMuestra As DataTable

                    ' xMuestra holds the endpoints now owned by nScc_id. They serve as the
                    ' template copied to every other configuration.
                    xMuestra = P_App_Data.M_DBSQLExec("select * from Sys_EndPoint where sep_scc_id = " & nScc_id.ToString, "TMP_MUESTRA", False, False, Nothing)
                    'Quitamos de la tabla los scc_acy_id = 1 que han sido añadidos con lo cual en la tabla están los scc_acy_id <> 1, para no repetir un mismo endpoint
                    For Each xRow In xTab.Rows
                        ' Each other configuration gets two batches of ten rows, one production
                        ' (False) and one demo (True). A failure marks lRet False but the loop
                        ' continues, so the remaining configurations are still processed.
                        If Not RevisaEndpoints(CInt(xRow(0)), False, xMuestra) Then lRet = False
                        If Not RevisaEndpoints(CInt(xRow(0)), True, xMuestra) Then lRet = False
                    Next

                End If

            End If

            ' A failure anywhere above resets the version to 0 instead of advancing it.
            If lRet Then
                nVersion = ndb
                VersionAvanzaVersion(nVersion)
            Else
                nVersion = 0
            End If
        End If

        Return nVersion
    End Function


    '-----------------------------------------------------------------------------------------------------
    Private Function Version_1_5(ByRef nVersion As Single) As Single
        Dim ndb As Single = 1.5

        'Si el numero de versión de la BBDD es inferior a la actual hay que actualizarla
        If nVersion < ndb Then
            Dim lRet As Boolean
            Dim sql As String

            lRet = True

            If lRet Then
                ' The primary key is declared NONCLUSTERED so that the single clustered index a
                ' table can have stays free for ifg_ife_id, created next. There is no existence
                ' check, so a rerun fails here and the step returns 0.
                sql = "create table [dbo].[Inv_EmitidaAgr](" &
                    " ifg_id int," &
                    " ifg_ife_id int," &
                    " ifg_ife_as int," &
                    " CONSTRAINT [PK_Inv_EmitidaAgr] PRIMARY KEY NONCLUSTERED " &
                    " (" &
                    " [ifg_id] Asc" &
                    ") WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" &
                    ") ON [PRIMARY]"

                lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
            End If

            If lRet Then
                ' Clusters the rows by ifg_ife_id. This needs the table from the previous
                ' statement, hence the lRet gate.
                sql = "CREATE CLUSTERED INDEX [ClusteredEmitidaAgr] ON [dbo].[Inv_EmitidaAgr](" &
                    " [ifg_ife_id] Asc " &
                    ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]"
                lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
            End If

            If lRet Then
                nVersion = ndb
                VersionAvanzaVersion(nVersion)
            Else
                nVersion = 0
            End If
        End If

        Return nVersion
    End Function

    '-----------------------------------------------------------------------------------------------------
    Private Function Version_1_4(ByRef nVersion As Single) As Single
        Dim ndb As Single = 1.4

        'Si el numero de versión de la BBDD es inferior a la actual hay que actualizarla
        If nVersion < ndb Then
            Dim lRet As Boolean
            Dim sql As String

            lRet = True

            If lRet Then
                ' Adds scc_agenci nullable first, so the existing Sys_CommCfg rows are accepted.
                sql = "alter table Sys_CommCfg add scc_agenci tinyint"
                lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
            End If

            If lRet Then
                ' One batch sets every row to 1 and then makes the column NOT NULL. The order
                ' inside the string matters.
                sql = "update Sys_CommCfg set scc_agenci = 1 " &
                "alter table Sys_CommCfg alter column scc_agenci tinyint not null"
                lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
            End If

            If lRet Then
                ' Uses the same argument order as GetNewSqlTab2: id 20010, parent table 2001, code
                ' 100, name "Url". Code 100 is the sep_002001 value used by the two endpoint rows
                ' below and by RevisaEndpoints.
                sql = String.Format(sqlNewTab2, "20010", "2001", "100", "Url")
                lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
            End If

            If lRet Then
                'sep_demo, sep_002001, sep_endpoi
                sql = "Insert into Sys_EndPoint (sep_id, sep_002001, sep_demo, sep_endpoi) values (1000, 100, 1, '')"
                lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                If lRet Then
                    sql = "Insert into Sys_EndPoint (sep_id, sep_002001, sep_demo, sep_endpoi) values (1001, 100, 0, '')"
                    lRet = P_App_Data.M_DBSQLWrite(sql, Nothing)
                End If
            End If

            If lRet Then
                nVersion = ndb
                VersionAvanzaVersion(nVersion)
            Else
                nVersion = 0
            End If
        End If

        Return nVersion
    End Function


    '-----------------------------------------------------------------------------------------------------
    Private Function Version_1_3(ByRef nVersion As Single) As Single

        Dim ndb As Single = 1.3

        'Si el numero de versión de la BBDD es inferior a la actual hay que actualizarla
        If nVersion < ndb Then

            ' Schema-free step: it only records 1.3.
            nVersion = ndb
            VersionAvanzaVersion(nVersion)

        End If

        Return nVersion
    End Function


    '-----------------------------------------------------------------------------------------------------
    Private Function Version_1_2(ByRef nVersion As Single) As Single
        Dim ndb As Single = 1.2

        'Si el numero de versión de la BBDD es inferior a la actual hay que actualizarla
        If nVersion < ndb Then
            Dim sql As String

            ' Points dwo_root of options 3, 4 and 101 at ifr_facdat. The write result is ignored,
            ' so the version advances even if the update fails.
            sql = "update DW_Options set dwo_root = 'ifr_facdat' where dwo_id in (3,4,101)"
            P_App_Data.M_DBSQLWrite(sql, Nothing)


            nVersion = ndb
            VersionAvanzaVersion(nVersion)
        End If

        Return nVersion
    End Function
    '-----------------------------------------------------------------------------------------------------
    Private Function Version_1_1(ByRef nVersion As Single) As Single

        Dim ndb As Single = 1.1

        'Si el numero de versión de la BBDD es inferior a la actual hay que actualizarla
        If nVersion < ndb Then
            Dim sql As String

            'Nueva tabla para guardar periodos
            'Los periodos debería de estar cargados pero hay empresas que no lo tienen
            sql = GetNewSqlTab1(1, 1, "Meses del año", 0)
            ' Twelve month rows, ids 1 to 12, all under table 1, with the code equal to the month
            ' number. For example, (3, 1, 3, "Marzo") produces id 3, table 1, code 3. The header
            ' from GetNewSqlTab1 and the twelve rows are concatenated into one batch.
            sql += GetNewSqlTab2(1, 1, 1, "Enero")
            sql += GetNewSqlTab2(2, 1, 2, "Febrero")
            sql += GetNewSqlTab2(3, 1, 3, "Marzo")
            sql += GetNewSqlTab2(4, 1, 4, "Abril")
            sql += GetNewSqlTab2(5, 1, 5, "Mayo")
            sql += GetNewSqlTab2(6, 1, 6, "Junio")
            sql += GetNewSqlTab2(7, 1, 7, "Julio")
            sql += GetNewSqlTab2(8, 1, 8, "Agosto")
            sql += GetNewSqlTab2(9, 1, 9, "Septiembre")
            sql += GetNewSqlTab2(10, 1, 10, "Octubre")
            sql += GetNewSqlTab2(11, 1, 11, "Noviembre")
            sql += GetNewSqlTab2(12, 1, 12, "Diciembre")

            ' If the period batch fails, the function returns 0 at once. None of the column
            ' changes below run, and neither does the Sys_Tab2 code correction at the end.
            If Not P_App_Data.M_DBSQLWrite(sql, Nothing) Then Return 0


            ' From here on the write results are ignored, so each statement runs whether or not
            ' the previous one succeeded.
            sql = "alter table Inv_Emitida add ife_period tinyint" &
            " alter table Inv_Emitida add ife_ejerci smallint"
            P_App_Data.M_DBSQLWrite(sql, Nothing)

            'Necesitamos hacer esto, pues a la hora de actualizar la BBDD puede no encontrar nada en la tabla ya que se considera BBDD actualizada
            'Pues lo hago en dos pasos cyriNex master lo actualizar  con m as, y en WinMain lo añado con los dos alters iniciales
            sql = " update Inv_Emitida set ife_period = month(ife_facope), ife_ejerci = year(ife_facope) where ife_period is null"
            ' Derives the period and fiscal year from ife_facope: an invoice dated in March gets
            ' ife_period 3 and ife_ejerci set to its year. The "is null" filter only touches rows
            ' not yet filled.
            P_App_Data.M_DBSQLWrite(sql, Nothing)

            ' Can only succeed once the update above has filled every row.
            sql = " alter table Inv_Emitida alter column ife_period tinyint not null" &
                  " alter table Inv_Emitida alter column ife_ejerci smallint not null"
            P_App_Data.M_DBSQLWrite(sql, Nothing)

            sql = "alter table Inv_Recibida add ifr_period tinyint" &
            " alter table Inv_Recibida add ifr_ejerci smallint"
            P_App_Data.M_DBSQLWrite(sql, Nothing)

            sql = "update Inv_Recibida set ifr_period = month(ifr_facope), ifr_ejerci = year(ifr_facope) where ifr_period is null"
            ' Same derivation for received invoices, from ifr_facope.
            P_App_Data.M_DBSQLWrite(sql, Nothing)

            sql = "alter table Inv_Recibida alter column ifr_period tinyint not null" &
                  " alter table Inv_Recibida alter column ifr_ejerci smallint not null"
            P_App_Data.M_DBSQLWrite(sql, Nothing)

            ' Records 1.1 through VersionAvanzaVersion.
            VersionAvanzaVersion(ndb)

        End If

        'Algunas BBDD tiene el tb2_code de este tipo de pago igual a 08 y es imposible su uso, así que les quito esa clave si la tuügviesen
        P_App_Data.M_DBSQLWrite("update Sys_Tab2 set tb2_code = 12 where tb2_id = 12", Nothing)

        Return nVersion
    End Function

    '-----------------------------------------------------------------------------------------------------
    Private Function RevisaEndpoints(ByVal scc_id As Integer, ByVal lDemo As Boolean, ByRef dtMuestra As DataTable) As Boolean
        Dim sql As String
        ' {2} is used both as the sep_002001 value and as the parameter suffix, so code 1 binds
        ' @ep1 and code 100 binds @ep100. The endpoint text travels as a parameter, while ids and
        ' flags are formatted into the text. The fifth format argument passed below has no
        ' placeholder and is not used.
        Dim sqlInsert As String = "Insert into Sys_EndPoint (sep_id, sep_scc_id, sep_002001, sep_demo, sep_endpoi) values ({0}, {1}, {2}, {3}, @ep{2})"

        ' One slot per sep_002001 code: 1 to 9 and 100. A code missing from the sample keeps the
        ' empty string, so its row is still inserted, with empty text.
        Dim tb2_02001_01 As String = String.Empty ''TIPO DE FACTURACION
        Dim tb2_02001_02 As String = String.Empty ''AGENCIAS DE VIAJE
        Dim tb2_02001_03 As String = String.Empty ''BIENES DE INVERSION
        Dim tb2_02001_04 As String = String.Empty ''OPERACIONES INTRACOMUNITARIAS
        Dim tb2_02001_05 As String = String.Empty ''SEGUROS
        Dim tb2_02001_06 As String = String.Empty ''TERGEOS BAJO REGIMEN ESPECIALES Y SIMPLIFICADO
        Dim tb2_02001_07 As String = String.Empty ''MEDIOS DE COBRO EN METALICO
        Dim tb2_02001_08 As String = String.Empty ''ENTIDADES MANCOM/GRUPOCONSOL (NO UTILIZADOS)
        Dim tb2_02001_09 As String = String.Empty ''ADMINISTRACION ADUANAS (NO UTILIZADOS)
        Dim tb2_02001_100 As String = String.Empty ''SUMI/FACT Y RECT (NO UTILIZADOS)

        Dim xRow As DataRow
        Dim nId As Integer
        Dim sDemo As String

        ' The flag becomes the text "1" or "0", used both in the DataTable filter and in the
        ' sep_demo column of the insert.
        If lDemo Then
            sDemo = "1"
        Else
            sDemo = "0"
        End If


        ' Only sample rows with the requested demo flag are read. If a code appears twice, the
        ' later row wins. Trailing spaces are trimmed, and codes outside the list are ignored.
        For Each xRow In dtMuestra.Select("sep_demo = " & sDemo)
            Select Case CInt(xRow("sep_002001"))
                Case 1 : tb2_02001_01 = CStr(xRow("sep_endpoi")).TrimEnd
                Case 2 : tb2_02001_02 = CStr(xRow("sep_endpoi")).TrimEnd
                Case 3 : tb2_02001_03 = CStr(xRow("sep_endpoi")).TrimEnd
                Case 4 : tb2_02001_04 = CStr(xRow("sep_endpoi")).TrimEnd
                Case 5 : tb2_02001_05 = CStr(xRow("sep_endpoi")).TrimEnd
                Case 6 : tb2_02001_06 = CStr(xRow("sep_endpoi")).TrimEnd
                Case 7 : tb2_02001_07 = CStr(xRow("sep_endpoi")).TrimEnd
                Case 8 : tb2_02001_08 = CStr(xRow("sep_endpoi")).TrimEnd
                Case 9 : tb2_02001_09 = CStr(xRow("sep_endpoi")).TrimEnd
                Case 100 : tb2_02001_100 = CStr(xRow("sep_endpoi")).TrimEnd
            End Select
        Next

        sql = String.Empty

        ' A fresh id is taken from P_App_Data.M_DBGetId(25, False) before each insert, so the ten
        ' rows get ten distinct ids. The ids are consumed even if the final write fails.
        nId = P_App_Data.M_DBGetId(25, False)
        ' Example: nId 500, scc_id 7 and demo give "Insert ... values (500, 7, 1, 1, @ep1)".
        sql += String.Format(sqlInsert, nId.ToString, scc_id.ToString, "1", sDemo, tb2_02001_01) & Environment.NewLine
        nId = P_App_Data.M_DBGetId(25, False)
        sql += String.Format(sqlInsert, nId.ToString, scc_id.ToString, "2", sDemo, tb2_02001_02) & Environment.NewLine
        nId = P_App_Data.M_DBGetId(25, False)
        sql += String.Format(sqlInsert, nId.ToString, scc_id.ToString, "3", sDemo, tb2_02001_03) & Environment.NewLine
        nId = P_App_Data.M_DBGetId(25, False)
        sql += String.Format(sqlInsert, nId.ToString, scc_id.ToString, "4", sDemo, tb2_02001_04) & Environment.NewLine
        nId = P_App_Data.M_DBGetId(25, False)
        sql += String.Format(sqlInsert, nId.ToString, scc_id.ToString, "5", sDemo, tb2_02001_05) & Environment.NewLine
        nId = P_App_Data.M_DBGetId(25, False)
        sql += String.Format(sqlInsert, nId.ToString, scc_id.ToString, "6", sDemo, tb2_02001_06) & Environment.NewLine
        nId = P_App_Data.M_DBGetId(25, False)
        sql += String.Format(sqlInsert, nId.ToString, scc_id.ToString, "7", sDemo, tb2_02001_07) & Environment.NewLine
        nId = P_App_Data.M_DBGetId(25, False)
        sql += String.Format(sqlInsert, nId.ToString, scc_id.ToString, "8", sDemo, tb2_02001_08) & Environment.NewLine
        nId = P_App_Data.M_DBGetId(25, False)
        sql += String.Format(sqlInsert, nId.ToString, scc_id.ToString, "9", sDemo, tb2_02001_09) & Environment.NewLine
        nId = P_App_Data.M_DBGetId(25, False)
        sql += String.Format(sqlInsert, nId.ToString, scc_id.ToString, "100", sDemo, tb2_02001_100) & Environment.NewLine

        ' Ten parameters, one for each placeholder name generated above. Each carries the trimmed
        ' endpoint text taken from the sample.
        Dim xParams() As SqlParameter = {New SqlParameter("@ep1", tb2_02001_01), New SqlParameter("@ep2", tb2_02001_02),
                                         New SqlParameter("@ep3", tb2_02001_03), New SqlParameter("@ep4", tb2_02001_04),
                                         New SqlParameter("@ep5", tb2_02001_05), New SqlParameter("@ep6", tb2_02001_06),
                                         New SqlParameter("@ep7", tb2_02001_07), New SqlParameter("@ep8", tb2_02001_08),
                                         New SqlParameter("@ep9", tb2_02001_09), New SqlParameter("@ep100", tb2_02001_100)}

        ' All ten inserts go in one batch. Each call therefore writes exactly ten rows for one
        ' configuration and demo flag, and the result reports whether that batch succeeded.
        Return P_App_Data.M_DBSQLWrite(sql, xParams)

    End Function
    '-----------------------------------------------------------------------------------------------------
    Private Function GetNewSqlTab1(ByVal tb1_id As Integer, ByVal tb1_tb0_id As Integer, ByVal tb1_name As String, ByVal tb1_edit As Byte) As String
        ' Fills placeholders {0} to {3} of sqlNewTab1 with id, parent id, name and edit flag, in
        ' that order. The values are formatted straight into the text.
        Return String.Format(sqlNewTab1, tb1_id, tb1_tb0_id, tb1_name, tb1_edit)
    End Function
    '-----------------------------------------------------------------------------------------------------
    Private Function GetNewSqlTab2(ByVal tb2_id As Integer, ByVal tb2_tb1_id As Integer, ByVal tb2_code As Short, ByVal tb2_name As String) As String
        ' Fills placeholders {0} to {3} of sqlNewTab2 with id, parent table id, code and name, in
        ' that order. Version_1_4 calls String.Format with sqlNewTab2 directly, following the same
        ' order.
        Return String.Format(sqlNewTab2, tb2_id, tb2_tb1_id, tb2_code, tb2_name)
    End Function
    '-----------------------------------------------------------------------------------------------------
    Public Sub CompruebaUltimaVersion()
        Dim basehtml As String

        ' P_Version must come from the database before the download finishes, because the
        ' completion handler compares against it.
        SetLastVersion()

        ' The remote file is saved under its bare file name, that is, relative to the current
        ' working directory. The completion handler rebuilds the same name to find it.
        basehtml = CYRINEX_RemoteVersionFile()
        Dim fname As String = Path.GetFileName(basehtml)

        Dim wc As New WebClient

        ' A copy left from an earlier check is removed so the handler does not read stale text. A
        ' failed delete is ignored and the check goes on.
        If File.Exists(fname) Then
            Try
                File.Delete(fname)
            Catch y As Exception
            End Try
        End If

        ' The handler is attached before the download starts so the completion event cannot be
        ' missed.
        AddHandler wc.DownloadFileCompleted, AddressOf CompruebaUltimaVersion_DownloadCompleted

        ' Returns immediately. The comparison happens later in
        ' CompruebaUltimaVersion_DownloadCompleted.
        wc.DownloadFileAsync(New Uri(basehtml), fname)


    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Sub SetLastVersion()
        Dim wSilent As Boolean

        ' P_SilentMode is saved, set to True for the single query and restored right after.
        wSilent = P_App_Data.P_SilentMode
        P_App_Data.P_SilentMode = True

        Dim xReader As List(Of Object)
        xReader = P_App_Data.M_DBSQLExecReader("select n_version from Sys_Cfg", Nothing)
        P_App_Data.P_SilentMode = wSilent

        ' P_Version is left unchanged when Sys_Cfg returns nothing or the value does not parse.
        ' Single.TryParse uses the current culture's number format.
        If xReader IsNot Nothing AndAlso xReader.Count > 0 Then
            Dim nVersionDB As Single

            If Single.TryParse(CStr(xReader(0)), nVersionDB) Then
                P_Version = nVersionDB
            End If

        End If

    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Sub CompruebaUltimaVersion_DownloadCompleted(sender As Object, e As AsyncCompletedEventArgs)
        ' The name is rebuilt the same way CompruebaUltimaVersion built it, so it points at the
        ' downloaded file.
        Dim basehtml As String = CYRINEX_RemoteVersionFile()

        basehtml = Path.GetFileName(basehtml)

        ' The event arguments are not inspected. Success is judged only by whether the file exists
        ' and holds a number.
        If File.Exists(basehtml) Then
            Dim ltext As String
            Try
                ltext = File.ReadAllText(basehtml)
            Catch ex As Exception
                ltext = String.Empty
            End Try
            ' An unreadable file ends up as empty text and is treated like an empty one: no
            ' message.
            If Not String.IsNullOrEmpty(ltext) Then
                Dim nVersionWeb As Single

                If Single.TryParse(ltext, nVersionWeb) Then
                    ' The notice is shown only when the published number is strictly greater than
                    ' the database version. Equal or lower values stay silent.
                    If P_Version < nVersionWeb Then
                        MessageBox.Show("Se ha encontrado una nueva versión del programa disponible, por favor actualice lo antes posible para obtener correciones y mejoras sobre el programa.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        End If

    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Sub _WinMain_E_ShowDDBBcfg(ByRef lShow As Boolean, ByRef lExit As Boolean) Handles Me.E_ShowDDBBcfg

        ' When asked to show the settings, the flag is cleared first, then the database
        ' configuration menu item is clicked.
        If lShow Then
            lShow = False
            mn_Cfg_DB.PerformClick()

            ' An empty P_ReturnValue after the dialog is reported back as a request to exit.
            lExit = String.IsNullOrEmpty(P_ReturnValue)

        End If

    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Sub _WinMain_E_SetActiveCompany(ByRef lPredte As Boolean) Handles Me.E_SetInitialCompany
        'Si no hay sistema de usuarios cargo la empresa por defecto sin preguntar
        If Not HaySistemaUsuarios() Then
            ' Without a user system, the default company is loaded here and the caller is told not
            ' to prompt for one.
            lPredte = False
            Dim xReader As List(Of Object)
            xReader = P_App_Data.M_DBSQLExecReader("select acy_id from Acc_Company where acy_predet = 1", Nothing)
            ' A default company is applied only when exactly one company has acy_predet = 1.
            If xReader.Count = 1 Then

                M_CompanyChanged(CInt(xReader(0)))

            End If
            xReader = Nothing

            ' If no company became active, the company menu is opened so one can be chosen.
            If P_EmpresaActiva = 0 Then
                mn_File_Company.PerformClick()
            End If
        End If

    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Function HaySistemaUsuarios() As Boolean
        HaySistemaUsuarios = False
        Dim xReader As List(Of Object)
        ' Returns True only when parameter 1254 exists and its spr_int equals 2. A missing row or
        ' any other value gives False.
        xReader = P_App_Data.M_DBSQLExecReader("select spr_int from Sys_Parameters where spr_id = 1254", Nothing)
        If xReader IsNot Nothing AndAlso xReader.Count > 0 Then

            Dim nOpcion As Integer
            nOpcion = CInt(xReader(0))
            HaySistemaUsuarios = nOpcion = 2

        End If
        xReader = Nothing

    End Function
    '-----------------------------------------------------------------------------------------------------
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Designer-managed components are released only during explicit disposal. The base
            ' class is always disposed, even if that throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------
End Class
