' Partial code of the main MDI window. It opens child forms by class name through reflection,
' keeps the print controls in step with the active child, shows status-bar messages, holds the
' cached lookup tables, and brings the database schema and reference data up to the current
' version. RevisaVersion reads or creates the version value in Sys_Cfg and applies a few fixes
' that run on every start. It then passes the version through a fixed chain of Version_x_y steps;
' each step acts only when the stored version is below its own number and records that number
' through VersionAvanzaVersion. CargaCache needs P_App_Data to be ready, since every cache object
' is built from it, and until it runs the P_SysTipo properties are Nothing. All database work goes
' through the read and write helpers of P_App_Data.
Imports QuaneDex
Imports System.Globalization

Partial Public Class _WinMain
    Inherits QuaneDex.ET_F_Main

#Region "ET_Framework_WinApp"

#End Region

#Region "Delegados Main App"

    ' ejecucion de un formulario deseado
    Public Function M_App_DoExistingForm(
                    ByVal cForm As String,
                    Optional cAssemblyName As String = "",
                    Optional ByVal nId As Integer = 0,
                    Optional ByVal cPar1 As String = "",
                    Optional ByVal cPar2 As String = "",
                    Optional ByVal cPar3 As String = "",
                    Optional ByVal cPar4 As String = "",
                    Optional ByVal cPar5 As String = "",
                    Optional ByVal cPar6 As String = "",
                    Optional ByVal cPar7 As String = "",
                    Optional ByVal cPar8 As String = "",
                    Optional ByVal cPar9 As String = "",
                    Optional ByVal cPar10 As String = ""
                    ) As Object

        ' identificador del formulario
        Dim cFormId As String
        cFormId = cForm
        If nId <> 0 Then
            cFormId = cFormId & Trim(nId.ToString)
        End If

        ' genera una instancia del formulario a partir del assembly dado por el nombre
        Dim cAssName As String
        Dim oType As System.Type
        Dim oNewF As ET_F_BaseClass
        Dim oForm As System.Windows.Forms.Form
        ' The active child is read before the new form exists, so P_ParentForm later points at the
        ' form that was active when the call was made (Nothing if none), not at the new form.
        oForm = Me.ActiveMdiChild

        ' With no assembly name, the class is looked up as "<entry assembly name>.<cForm>" with
        ' spaces turned into underscores, e.g. "My App" and "F_Client" give "My_App.F_Client";
        ' Type.GetType with a bare type name searches only the calling assembly and the core
        ' library.
        If String.IsNullOrEmpty(cAssemblyName) Then

            Dim oAssm As System.Reflection.Assembly
            oAssm = System.Reflection.Assembly.GetEntryAssembly()
            cAssName = oAssm.GetName().Name
            cAssName = cAssName.Replace(" ", "_")

            '   nombre de la clase a crear
            oType = System.Type.GetType(cAssName & "." & cForm)
        Else
            ' carga del assembly dado por el nombre
            Dim oAssm As System.Reflection.Assembly
            ' With an assembly name, that assembly is loaded and the class is expected under a
            ' namespace equal to the assembly name, e.g. "Sales" and "F_Order" give
            ' "Sales.F_Order".
            oAssm = System.Reflection.Assembly.Load(cAssemblyName)
            oType = oAssm.GetType(cAssemblyName & "." & cForm)
        End If

        ' If the class was not found, oType is Nothing and CreateInstance throws; the cast also
        ' requires the class to derive from ET_F_BaseClass.
        oNewF = CType(Activator.CreateInstance(oType), ET_F_BaseClass)

        ' instancia necesaria en el Assembly de ejecucion
        With oNewF

            '   objeto generador del formulario
            .P_App = Me

            '   Business Class
            .P_Data.P_AppCfg = MyBase.P_App_AppCfg

            '   ventana MDI padre
            .MdiParent = Me

            ' sublcase de negocio (si pudiera ser)
            If nId > 0 Then .P_DBId = nId

            ' definidos 10 parametros reservados
            .P_Parameters(0) = cPar1
            .P_Parameters(1) = cPar2
            .P_Parameters(2) = cPar3
            .P_Parameters(3) = cPar4
            .P_Parameters(4) = cPar5
            .P_Parameters(5) = cPar6
            .P_Parameters(6) = cPar7
            .P_Parameters(7) = cPar8
            .P_Parameters(8) = cPar9
            .P_Parameters(9) = cPar10

            ' formmulario padre (define su posicion)
            .P_ParentForm = oForm

            ' llamada al almacenador de la form
            oNewF.M_LoadForm()
            ' M_LoadForm runs before Show so the form can refuse to open; when P_OkToLoad is False
            ' the form is never shown and the caller gets Nothing instead of it.
            If Not oNewF.P_OkToLoad Then Return Nothing

            ' presentacion de la form
            .Show()

        End With

        ' The shown form is returned typed as Object, so callers must cast it to reach its
        ' members.
        Return oNewF

    End Function

    ' proceso al cambiar de MDI Child: establecimiento de barra de herramientas
    Private Sub _WinMain_E_App_MdiChildActivate() Handles Me.E_App_MdiChildActivate

        'usado para deshabilitar boton de PRINT SELECTIVO
        Dim bHasPrint As Boolean = False

        ' Print stays disabled unless the active child is an ET_F_BaseClass that exposes
        ' P_OkToPrint and is not an ET_F_MultiSearch; with no active child, e.g. after the last
        ' one closes, both controls end up disabled.
        If Not Me.ActiveMdiChild Is Nothing Then
            Dim oFCB As ET_F_BaseClass = TryCast(Me.ActiveMdiChild, ET_F_BaseClass)
            'Si el objeto es de tipo ET_F_BaseClass 
            If Not oFCB Is Nothing Then
                'Y tiene la propiedad
                If oFCB.M_HasProperty(oFCB, "P_OkToPrint") Then
                    ' Y no es una ventana de tipo multisearch
                    If TryCast(oFCB, ET_F_MultiSearch) Is Nothing Then
                        ' The flag comes from the child itself, so each form decides whether
                        ' printing is offered while it is active.
                        bHasPrint = oFCB.P_OkToPrint
                    End If
                End If
            End If
        End If

        ' The toolbar button and the File menu item always receive the same state.
        bt_Print.Enabled = bHasPrint
        mn_File_Print.Enabled = bHasPrint

    End Sub

#End Region

#Region "Propiedades de Clases de datos"

    ''' <summary>
    ''' Each P_SysTipo property holds one lookup-table object created by CargaCache; they are
    ''' Nothing until it runs and are replaced with new objects if it runs again.
    ''' </summary>
    Public Property P_SysTipoAib() As CyriNexClass.SysTipos.SysTipoAib

    Public Property P_SysTipoDec() As CyriNexClass.SysTipos.SysTipoDec

    Public Property P_SysTipoDesg() As CyriNexClass.SysTipos.SysTipoDesg

    Public Property P_SysTipoDoc() As CyriNexClass.SysTipos.SysTipoDoc

    Public Property P_SysTipoEmit() As CyriNexClass.SysTipos.SysTipoEmit

    Public Property P_SysTipoReci() As CyriNexClass.SysTipos.SysTipoReci

    Public Property P_SysTipoInm() As CyriNexClass.SysTipos.SysTipoInm

    Public Property P_SysTipoNoSuj() As CyriNexClass.SysTipos.SysTipoNoSuj

    Public Property P_SysTipoOp() As CyriNexClass.SysTipos.SysTipoOp

    Public Property P_SysTipoOpRe() As CyriNexClass.SysTipos.SysTipoOpRe

    Public Property P_SysTipoRec() As CyriNexClass.SysTipos.SysTipoRec

    Public Property P_SysTipoServ() As CyriNexClass.SysTipos.SysTipoServ

    Public Property P_SysTipoExen() As CyriNexClass.SysTipos.SysTipoExen

    Public Property P_SysTipoIva() As CyriNexClass.SysTipos.SysTipoIva

    Public Property P_SysTipoIvaRec() As CyriNexClass.SysTipos.SysTipoIvaRec

    Public Property P_SysTipoMedio() As CyriNexClass.SysTipos.SysTipoMedio

    Public Property P_SysTipoSeg() As CyriNexClass.SysTipos.SysTipoSeg

    Public Property P_SysTipoOpIn() As CyriNexClass.SysTipos.SysTipoOpIn

    Public Property P_SysTipoDecl() As CyriNexClass.SysTipos.SysTipoDecl

#End Region

#Region "Carga de Cache"

    ''' <summary>
    ''' Carga de cache de datos del programa
    ''' </summary>
    Private Sub CargaCache()

        ' Every cache object is built from the same P_App_Data, so the data connection must be set
        ' up before this method is called.
        Me.P_SysTipoAib = New CyriNexClass.SysTipos.SysTipoAib(Me.P_App_Data)
        Me.P_SysTipoDec = New CyriNexClass.SysTipos.SysTipoDec(Me.P_App_Data)
        Me.P_SysTipoDesg = New CyriNexClass.SysTipos.SysTipoDesg(Me.P_App_Data)
        Me.P_SysTipoDoc = New CyriNexClass.SysTipos.SysTipoDoc(Me.P_App_Data)
        Me.P_SysTipoEmit = New CyriNexClass.SysTipos.SysTipoEmit(Me.P_App_Data)
        Me.P_SysTipoReci = New CyriNexClass.SysTipos.SysTipoReci(Me.P_App_Data)
        Me.P_SysTipoInm = New CyriNexClass.SysTipos.SysTipoInm(Me.P_App_Data)
        Me.P_SysTipoNoSuj = New CyriNexClass.SysTipos.SysTipoNoSuj(Me.P_App_Data)
        Me.P_SysTipoOp = New CyriNexClass.SysTipos.SysTipoOp(Me.P_App_Data)
        Me.P_SysTipoOpRe = New CyriNexClass.SysTipos.SysTipoOpRe(Me.P_App_Data)
        Me.P_SysTipoRec = New CyriNexClass.SysTipos.SysTipoRec(Me.P_App_Data)
        Me.P_SysTipoServ = New CyriNexClass.SysTipos.SysTipoServ(Me.P_App_Data)
        Me.P_SysTipoExen = New CyriNexClass.SysTipos.SysTipoExen(Me.P_App_Data)
        Me.P_SysTipoIva = New CyriNexClass.SysTipos.SysTipoIva(Me.P_App_Data)
        Me.P_SysTipoIvaRec = New CyriNexClass.SysTipos.SysTipoIvaRec(Me.P_App_Data)
        Me.P_SysTipoMedio = New CyriNexClass.SysTipos.SysTipoMedio(Me.P_App_Data)
        Me.P_SysTipoSeg = New CyriNexClass.SysTipos.SysTipoSeg(Me.P_App_Data)
        Me.P_SysTipoOpIn = New CyriNexClass.SysTipos.SysTipoOpIn(Me.P_App_Data)
        Me.P_SysTipoDecl = New CyriNexClass.SysTipos.SysTipoDecl(Me.P_App_Data)

    End Sub

#End Region

#Region "Tratamiento de listados de menus y otras opciones"

    ''' <summary>
    ''' Double-clicking the toolbar asks the last form in MdiChildren, which need not be the active
    ''' one, to show its data table; the implicit conversion assumes that form derives from
    ''' ET_F_BaseClass.
    ''' </summary>
    Private Sub ToolStrip1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip1.DoubleClick

        ' MdiChildren is an empty array when no child is open, so the Count test guards the index
        ' of the last element.
        If Not Me.MdiChildren Is Nothing AndAlso Me.MdiChildren.Count > 0 Then
            Dim oCrt As ET_F_BaseClass = Me.MdiChildren(Me.MdiChildren.Count - 1)
            oCrt.M_ShowDataTable()
        End If

    End Sub

    Public Sub M_BarMessage(cMessage As String) Handles Me.E_App_BarMessage

        ' An empty or null message hides the status text rather than showing a blank box.
        Me.txt_Mensaje.Visible = Not String.IsNullOrEmpty(cMessage)
        Me.txt_Mensaje.Text = cMessage
        ' Refreshing repaints the tool strip at once, so the message appears even while the UI
        ' thread is still busy with the work that raised it.
        Me.ToolStrip1.Refresh()

    End Sub

#End Region

#Region "Procesos de revisión y ampliación de versiones"

    Private Sub RevisaVersion()
        ' reset de version
        Me.P_App_Data.P_SilentMode = True

        ' localizamos version de aplicacion
        Dim nVersion As Single
        Dim oLtV As List(Of Object)
        Dim cSQL As String
        ' Silent mode keeps probe errors quiet, e.g. when Sys_Cfg does not exist yet; a non-empty
        ' P_ErrorDescription or a Nothing result is taken to mean the table is missing and sends
        ' control to the CREATE TABLE branch.
        oLtV = Me.P_App_Data.M_DBSQLExecReader("select n_version from Sys_Cfg")
        If String.IsNullOrEmpty(Me.P_App_Data.P_ErrorDescription) AndAlso Not oLtV Is Nothing Then
            ' Exactly one value is read as the version; with any other count the version is set to
            ' 1.0 and a row is inserted, first with d_updated and, if that column is not there
            ' yet, without it.
            If oLtV.Count = 1 Then
                nVersion = oLtV.Item(0)
            Else
                nVersion = 1.0
                If Not Me.P_App_Data.M_DBSQLWrite("Insert into Sys_Cfg (n_version,d_updated) values (1.0,getdate())") Then
                    Me.P_App_Data.M_DBSQLWrite("Insert into Sys_Cfg (n_version) values (1.0)")
                End If
            End If
            ' A failed read of d_updated means the column is absent; it is added as nullable,
            ' filled for existing rows, and only then made NOT NULL, since existing rows would
            ' have no value for a NOT NULL column added directly.
            oLtV = Me.P_App_Data.M_DBSQLExecReader("select d_updated from Sys_Cfg")
            If oLtV Is Nothing Then
                cSQL = "alter table Sys_Cfg add d_updated datetime"
                Me.P_App_Data.M_DBSQLWrite(cSQL)
                cSQL = "update Sys_Cfg set d_updated = getdate()"
                Me.P_App_Data.M_DBSQLWrite(cSQL)
                cSQL = "alter table Sys_Cfg alter column d_updated datetime not null"
                Me.P_App_Data.M_DBSQLWrite(cSQL)
            End If
        Else
            ' A freshly created table has no rows and nVersion keeps its default of 0, which the
            ' insert further down turns into version 1.0.
            cSQL = "CREATE TABLE [dbo].[Sys_Cfg]([n_version] [numeric](6,2) NOT NULL, [d_updated] [datetime] NOT NULL) ON [PRIMARY]"
            Me.P_App_Data.M_DBSQLWrite(cSQL)
        End If

        ' This rewrite of the query for search form 2, and the Sys_TipoOpRe code update below, run
        ' on every start whatever the stored version is.
        cSQL = "update Sys_SearchForms set syf_sql = 'select syu_id,cast(syu_active as bit) as syu_active,syu_name,syu_fullna from SYS_USER order by syu_name' where syf_id = 2"
        Me.P_App_Data.M_DBSQLWrite(cSQL)

        ' actualiza version 1 si esta reseteada
        If nVersion < 1 Then
            If Me.P_App_Data.M_DBSQLWrite("Insert into Sys_Cfg values (1.0,getdate())") Then
                nVersion = 1.0
            End If
        End If

        ' From here on, database errors are no longer silenced.
        Me.P_App_Data.P_SilentMode = False

        ' importante resolver empresa a usar a pelo o no
        Me.P_App_Data.M_DBSQLWrite("Update Sys_TipoOpRe set stp_code = '09' where stp_id = 9")

        ' tratamiento de perfil a pelo si tal
        Dim oDt As DataTable
        ' User 1 is linked to company 1 only when it has no Sys_UserCompany row at all; if the
        ' query fails and returns Nothing, nothing is written.
        oDt = Me.P_App_Data.M_DBSQLExec("select sya_id from Sys_UserCompany where sya_syu_id = 1", "_RESULT", False, False, Nothing)
        If Not oDt Is Nothing AndAlso oDt.Rows.Count = 0 Then
            Me.P_App_Data.M_DBSQLWrite("Insert into Sys_UserCompany ([sya_id],[sya_syu_id],[sya_acy_id],[sya_check]) values (1,1,1,1)")
            Me.P_App_Data.M_DBSQLWrite("Update Sys_User set syu_acy_id = 1 where syu_id = 1")
        End If

        '---------------------------------------------------------------------
        ' Actualizacion automática de versiones
        '---------------------------------------------------------------------
        Dim nNewVersion As Single = nVersion
        ' Each step runs only while the version is nonzero and acts only when the version is below
        ' its own number, so the chain must stay in ascending order; e.g. a stored 2.5 passes
        ' unchanged through the steps up to 2.5, then 2.6, 2.7 and 2.8 each apply, record their
        ' number and show a message, ending at 2.8. The steps also write the new number back
        ' through their ByRef parameter.
        If nNewVersion <> 0 Then nNewVersion = Version_1_1(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_1_2(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_1_3(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_1_4(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_1_5(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_1_6(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_1_7(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_1_8(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_1_9(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_2_0(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_2_1(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_2_2(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_2_3(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_2_4(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_2_5(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_2_6(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_2_7(nNewVersion)
        If nNewVersion <> 0 Then nNewVersion = Version_2_8(nNewVersion)
        ' The version is 0 here only if it was 0 from the start (a stored 0, or a Sys_Cfg table
        ' just created) and the version row above could not be written. In that case no step runs
        ' and the application closes.
        If nNewVersion = 0 Then Application.Exit()

    End Sub

    ' warning de nueva version
    Private Sub VersionAvanzaVersion(ByVal nNewVersion As Single)
        ' Invariant culture keeps a dot as the decimal separator, e.g. 2.8 becomes "2.8" and not
        ' "2,8" under a comma culture, which would break the SQL; with no WHERE clause, every
        ' Sys_Cfg row takes the new version.
        Me.P_App_Data.M_DBSQLWrite("update Sys_Cfg set n_version = " & nNewVersion.ToString(CultureInfo.InvariantCulture) &
                                   ", d_updated = getdate()")
        Dim cTitle As String = CType(Me, System.Windows.Forms.Form).Text
        ' The message uses the current culture with two decimals, e.g. 2.8 shows as "2,80" under a
        ' comma-decimal culture, and it blocks until the user confirms.
        MessageBox.Show("Aplicación actualizada a la versión " & nNewVersion.ToString("N2"),
                        cTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#Region "VersionesStandard"

    ' Version 2.8
    Private Function Version_2_8(ByRef nVersion As Single) As Single
        ' Sets new codes and texts on rate rows 10, 13, 14 and 16, then inserts rows only when
        ' their id is missing, so running it again adds no duplicates; bRet is never set to False
        ' here, so the version always advances.
        Dim nVersionN As Single = 2.8
        Dim bRet As Boolean
        If nVersion < nVersionN Then
            bRet = True
            Me.P_App_Data.M_DBSQLWrite(
                "update Sys_TipoIvaRec set [stq_code] = '0.62', [stq_text] = '0.62%' where [stq_id] = 10")
            Me.P_App_Data.M_DBSQLWrite(
                "update Sys_TipoIvaRec set [stq_code] = '1.4', [stq_text] = '1.4%' where [stq_id] = 13")
            Me.P_App_Data.M_DBSQLWrite(
                "update Sys_TipoIvaRec set [stq_code] = '1.75', [stq_text] = '1.75%' where [stq_id] = 14")
            Me.P_App_Data.M_DBSQLWrite(
                "update Sys_TipoIvaRec set [stq_code] = '5.2', [stq_text] = '5.2%' where [stq_id] = 16")

            ' The id check runs with DataTable.Select on a copy read after the updates above, so
            ' it reflects the table as it stands at this point.
            Dim oDt As DataTable = Me.P_App_Data.M_DBSQLExec("select stq_id from Sys_TipoIvaRec", "_SYSTIPOIVAREC", False, False, Nothing)
            ' Insert de registro si no hay
            If oDt.Select("stq_id = 18").Length = 0 Then
                Me.P_App_Data.M_DBSQLWrite(
                    "Insert into Sys_TipoIvaRec ([stq_id],[stq_code],[stq_text]) values (18,'0.26','0.26%')")
            End If

            ' oDt is reused for Sys_TipoIva; ids 6 and 7 are checked separately, so either one can
            ' be added on its own.
            oDt = Me.P_App_Data.M_DBSQLExec("select stt_id from Sys_TipoIva", "_SYSTIPOIVA", False, False, Nothing)
            ' Insert de registro si no hay
            If oDt.Select("stt_id = 6").Length = 0 Then
                Me.P_App_Data.M_DBSQLWrite(
                    "Insert into Sys_TipoIva ([stt_id],[stt_code],[stt_text]) values (6,'2','2%')")
            End If
            If oDt.Select("stt_id = 7").Length = 0 Then
                Me.P_App_Data.M_DBSQLWrite(
                    "Insert into Sys_TipoIva ([stt_id],[stt_code],[stt_text]) values (7,'7.5','7.5%')")
            End If

            If bRet Then
                nVersion = nVersionN
                VersionAvanzaVersion(nVersion)
            End If
        End If

        ' Returns the step's own number when it applied and the input version otherwise; the
        ' caller's variable already holds the same value through ByRef.
        Return nVersion   ' si quiere actualización

    End Function

    ' Version 2.7
    Private Function Version_2_7(ByRef nVersion As Single) As Single
        Dim nVersionN As Single = 2.7
        Dim bRet As Boolean
        If nVersion < nVersionN Then
            bRet = True

            Dim oDt As DataTable = Me.P_App_Data.M_DBSQLExec("select stq_id from Sys_TipoIvaRec", "_SYSTIPOIVAREC", False, False, Nothing)
            ' Insert de registro si no hay
            If oDt.Select("stq_id = 10").Length = 0 Then
                Me.P_App_Data.M_DBSQLWrite(
                    "Insert into Sys_TipoIvaRec ([stq_id],[stq_code],[stq_text]) values (10,'0.62','0.62%')")
                Me.P_App_Data.M_DBSQLWrite(
                    "Insert into Sys_TipoIvaRec ([stq_id],[stq_code],[stq_text]) values (11,'0.5','0.5%')")
                Me.P_App_Data.M_DBSQLWrite(
                    "Insert into Sys_TipoIvaRec ([stq_id],[stq_code],[stq_text]) values (12,'1','1%')")
                Me.P_App_Data.M_DBSQLWrite(
                    "Insert into Sys_TipoIvaRec ([stq_id],[stq_code],[stq_text]) values (13,'1.4','1.4%')")
                Me.P_App_Data.M_DBSQLWrite(
                    "Insert into Sys_TipoIvaRec ([stq_id],[stq_code],[stq_text]) values (14,'1.75','1.75%')")
                Me.P_App_Data.M_DBSQLWrite(
                    "Insert into Sys_TipoIvaRec ([stq_id],[stq_code],[stq_text]) values (15,'4','4%')")
                ' Row 16 gets the code '5.2%' here; Version_2_8 later sets its code to '5.2'.
                Me.P_App_Data.M_DBSQLWrite(
                    "Insert into Sys_TipoIvaRec ([stq_id],[stq_code],[stq_text]) values (16,'5.2%','5.2%')")
            End If

            If bRet Then
                nVersion = nVersionN
                VersionAvanzaVersion(nVersion)
            End If
        End If

        Return nVersion   ' si quiere actualización

    End Function

    ' Version 2.6
    Private Function Version_2_6(ByRef nVersion As Single) As Single
        ' No data changes; a database below 2.6 only has 2.6 recorded and the message shown.
        Dim nVersionN As Single = 2.6
        Dim bRet As Boolean
        If nVersion < nVersionN Then
            bRet = True

            If bRet Then
                nVersion = nVersionN
                VersionAvanzaVersion(nVersion)
            End If
        End If

        Return nVersion   ' si quiere actualización

    End Function

    ' Version 2.5
    Private Function Version_2_5(ByRef nVersion As Single) As Single
        Dim nVersionN As Single = 2.5
        Dim bRet As Boolean
        If nVersion < nVersionN Then
            bRet = True

            ' The version advances only if the insert succeeds; if it fails, 2.4 is returned and
            ' Version_2_6 then records 2.6, so this insert is not tried again on later starts.
            bRet = Me.P_App_Data.M_DBSQLWrite(
                "Insert into Sys_TipoIva ([stt_id],[stt_code],[stt_text]) values (5,5,'5%')")

            If bRet Then
                nVersion = nVersionN
                VersionAvanzaVersion(nVersion)
            End If
        End If

        Return nVersion   ' si quiere actualización

    End Function

    ' Version 2.4
    Private Function Version_2_4(ByRef nVersion As Single) As Single
        Dim nVersionN As Single = 2.4
        Dim bRet As Boolean
        If nVersion < nVersionN Then
            ' The insert's result is not checked, so 2.4 is recorded even when row 17 cannot be
            ' added to Sys_TipoOp.
            bRet = True

            ' insert de tipo pendiente
            Me.P_App_Data.M_DBSQLWrite("insert into Sys_TipoOp (sto_id, sto_code, sto_text) values (17,17,'Operación acogida a alguno de los regímenes previstos en el Capítulo XI del Título IX(OSS e IOSS)')")

            If bRet Then
                nVersion = nVersionN
                VersionAvanzaVersion(nVersion)
            End If
        End If

        Return nVersion   ' si quiere actualización

    End Function

    ' Version 2.3
    Private Function Version_2_3(ByRef nVersion As Single) As Single
        ' No data changes at this step, only the version record and the message.
        Dim nVersionN As Single = 2.3
        Dim bRet As Boolean
        If nVersion < nVersionN Then
            bRet = True

            If bRet Then
                nVersion = nVersionN
                VersionAvanzaVersion(nVersion)
            End If
        End If

        Return nVersion   ' si quiere actualización

    End Function

    ' Version 2.2
    Private Function Version_2_2(ByRef nVersion As Single) As Single
        Dim nVersionN As Single = 2.2
        Dim bRet As Boolean
        If nVersion < nVersionN Then
            bRet = True

            ' Version 2.2 is recorded only when the Geo_Country update reports success.
            bRet = Me.P_App_Data.M_DBSQLWrite("update Geo_Country set ge1_ue = 0 where ge1_id = 73")

            If bRet Then
                nVersion = nVersionN
                VersionAvanzaVersion(nVersion)
            End If
        End If

        Return nVersion   ' si quiere actualización

    End Function

    ' Version 2.1
    Private Function Version_2_1(ByRef nVersion As Single) As Single
        ' Nothing is changed for this version; a database below 2.1 just records 2.1.
        Dim nVersionN As Single = 2.1
        Dim bRet As Boolean
        If nVersion < nVersionN Then
            bRet = True

            ' ningun update

            If bRet Then
                nVersion = nVersionN
                VersionAvanzaVersion(nVersion)
            End If
        End If

        Return nVersion   ' si quiere actualización

    End Function

    ' Version 2.0
    Private Function Version_2_0(ByRef nVersion As Single) As Single
        Dim nVersionN As Single = 2.0
        Dim bRet As Boolean
        If nVersion < nVersionN Then
            bRet = True

            ' actualización de tabla para nuevo campo
            If bRet Then
                Dim cSQL As String
                ' COL_LENGTH is NULL when the column is missing, and only then does the batch
                ' return its single row; one row in oDtRes therefore means acy_odbcro has to be
                ' added, with an empty-string default for existing rows.
                cSQL = "IF COL_LENGTH('dbo.Acc_Company', 'acy_odbcro') IS NULL BEGIN select 0 as n_exists END"
                Dim oDtRes As DataTable
                oDtRes = Me.P_App_Data.M_DBSQLExec(cSQL, "T_EXITST", False, False, Nothing)
                If oDtRes.Rows.Count = 1 Then
                    cSQL = " alter table Acc_Company add acy_odbcro varchar(100) default ((''))"
                    bRet = Me.P_App_Data.M_DBSQLWrite(cSQL)
                End If
            End If

            ' añadir IVA Trimestral  13
            If bRet Then
                Dim cSQL As String
                Dim oDtRes As DataTable
                ' The five period rows 13 to 17 under tb1 1 go in together, as one multi-row
                ' statement, whenever code 13 is absent, so a failure adds none of them.
                oDtRes = Me.P_App_Data.M_DBSQLExec("select tb2_id from Sys_Tab2 where tb2_tb1_id = 1 and tb2_code = 13", "T_EXITST", False, False, Nothing)
                If oDtRes.Rows.Count = 0 Then
                    cSQL = " Insert into Sys_Tab2 ([tb2_id],[tb2_tb1_id],[tb2_code],[tb2_name],[tb2_extcod],[tb2_x_id],[tb2_syu_cr],[tb2_dat_cr],[tb2_syu_mo],[tb2_dat_mo]) " &
                        "Values  (13,1,13,'Anual','',0,1,getdate(),1,getdate()) ,(14,1,14,'1T - Primer Trimestre','',0,1,getdate(),1,getdate()) ,(15,1,15,'2T - Segundo Trimestre','',0,1,getdate(),1,getdate()) ,(16,1,16,'3T - Tercer Trimestre','',0,1,getdate(),1,getdate()) ,(17,1,17,'4T - Cuarto Trimestre','',0,1,getdate(),1,getdate())"
                    bRet = Me.P_App_Data.M_DBSQLWrite(cSQL)
                End If
            End If


            ' A failed column add or period insert leaves bRet False and the version unchanged
            ' here, but Version_2_1 then records 2.1, so this step is not run again on later
            ' starts.
            If bRet Then
                nVersion = nVersionN
                VersionAvanzaVersion(nVersion)
            End If
        End If

        Return nVersion   ' si quiere actualización

    End Function


#End Region
#End Region

End Class
