' Lets the user choose a server, catalog and credentials, checks them with a probe query, and, for
' the application's own connection, writes them back into the application configuration. On setup
' the window fixes its database type from P_DBId and picks the probe query. It then fills the
' server and database lists from two semicolon-separated parameters, the application configuration
' and the saved connections. Finally RefreshControls sets which inputs are enabled. The OK handler
' builds a fresh configuration from the controls and tests it. Only on success does it set the
' return values, update P_App_AppCfg when AppConnection is true, and close.
Imports ET_SysCfg
Imports BrisaNex
Imports TormeLio

Public Class ET_F_DBSettings
    Inherits ET_F_BaseClass

    ''' <summary>
    ''' Raised by the OK handler whenever server and catalog are both non-blank, before the
    ''' connection test, so listeners receive it even when the test fails and no after-event
    ''' follows.
    ''' </summary>
    Public Event E_BeforeDDBBChange()
    ''' <summary>
    ''' Raised only after a successful test of the application connection, once the app
    ''' configuration is updated and M_DataBaseChanged has run.
    ''' </summary>
    Public Event E_AfterDDBBChange()
    ''' <summary>
    ''' Raised by RefreshControls only on the branch where the application has no SQL config file.
    ''' </summary>
    Public Event E_RefreshControls()

    ''' <summary>
    ''' Shown in txt_Error during setup and by RefreshControls; a connection exception in the OK
    ''' handler goes straight to txt_Error and does not change this field.
    ''' </summary>
    Private _ErrorMsg As String = String.Empty
    <System.ComponentModel.Description("Error indicado en el intento de conexión."), System.ComponentModel.Category("ET")> _
    Public Property P_ErrMsg As String
        Get
            Return _ErrorMsg
        End Get
        Set(value As String)
            _ErrorMsg = value
        End Set
    End Property

    ''' <summary>
    ''' Created in E_SetUp; until then the activation handler does nothing.
    ''' </summary>
    Private oETConex As ETConenctionsCfg
    ''' <summary>
    ''' If still empty at setup, GetSQLTest fills it for SQL databases; the result is the query
    ''' passed to M_PruebaConexion.
    ''' </summary>
    Private SqlTest As String
    <System.ComponentModel.Description("Sql de prueba para validar la base de datos."), System.ComponentModel.Category("ET")> _
    Public Property P_SqlTest() As String
        Get
            Return SqlTest
        End Get
        Set(value As String)
            SqlTest = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to True, but E_SetUp forces it to False when P_DBId is 1 or 2; when False the save
    ''' option is disabled and OK leaves the app configuration untouched.
    ''' </summary>
    Private AppConnection As Boolean = True
    <System.ComponentModel.Description("Indica si la ventana es para la conexión de la aplicación. De lo contrario, no establecerá los valores en P_App_AppCfg al guardar. Esto sirve para poder configurar conexiones con bases de datos auxiliares."), System.ComponentModel.Category("ET")> _
    Public Property P_AppConnection() As Boolean
        Get
            Return AppConnection
        End Get
        Set(value As Boolean)
            AppConnection = value
        End Set
    End Property

    Private DataBaseType As BrisaNex.BrisaNex.ET_DDDBBType = Nothing
    <System.ComponentModel.Description("Indica que el tipo de la base de datos a usar"), System.ComponentModel.Category("ET")> _
    Public Property P_DataBaseType() As BrisaNex.BrisaNex.ET_DDDBBType
        Get
            Return DataBaseType
        End Get
        Set(value As BrisaNex.BrisaNex.ET_DDDBBType)
            DataBaseType = value
        End Set
    End Property

    ''' <summary>
    ''' With P_DBId 0 and any MDI child open, loading is cancelled and message 1005 is shown.
    ''' </summary>
    Private Sub ET_F_DBSettings_E_Load() Handles Me.E_Load
        'Comprobamos si hay algún hijo mdi, si lo hay se cierra la ejecucion y se envia un mensaje.
        If P_DBId = 0 AndAlso P_App.MdiChildren.Length > 0 Then
            P_OkToLoad = False
            QuaneDexMsg.M_WinFormsMsg(1005, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Set in the OK handler before the test, so it holds the last attempted string even when that
    ''' test failed.
    ''' </summary>
    Private StringConnection As String
    <System.ComponentModel.Description("Cadena de conexión generada."), System.ComponentModel.Category("ET")> _
    Public ReadOnly Property P_StringConnection() As String
        Get
            Return StringConnection
        End Get
    End Property

    ''' <summary>
    ''' The database type must be settled before GetSQLTest runs, because the probe table depends on
    ''' it.
    ''' </summary>
    Private Sub ET_F_DBSettings_E_SetUp() Handles Me.E_SetUp
        If P_DBId = 2 Then
            AppConnection = False
            DataBaseType = BrisaNex.BrisaNex.ET_DDDBBType.DataBaseAux
        ElseIf P_DBId = 1 Then
            AppConnection = False
            DataBaseType = BrisaNex.BrisaNex.ET_DDDBBType.DataBaseApp
        ElseIf DataBaseType = BrisaNex.BrisaNex.ET_DDDBBType.DataBaseApp AndAlso Not P_App Is Nothing Then
            If P_App.P_App_DataBaseType <> BrisaNex.BrisaNex.ET_DDDBBType.DataBaseApp Then
                DataBaseType = P_App.P_App_DataBaseType
            End If
        End If

        'La sentencia sqltest se utiliza para comprobar la conexión
        GetSQLTest()

        'Si se ha hecho una llamada errónea, se visualizará el mensaje 
        txt_Error.M_SetValue(P_ErrMsg, False)
        txt_Password.TextBox.UseSystemPasswordChar = True

        'Cargamos los parámetros
        If Not String.IsNullOrEmpty(P_Parameters(0)) Then
            ' Parameter 0 lists servers and parameter 1 lists databases; "SRV1;;SRV2" yields two
            ' items because empty entries are dropped.
            Dim aServers() As String = P_Parameters(0).Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)

            For Each srvName As String In aServers
                Me.CboServidor.Items.Add(srvName)
            Next
        End If

        If Not String.IsNullOrEmpty(P_Parameters(1)) Then
            Dim aDataBases() As String = P_Parameters(1).Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)

            For Each bdName As String In aDataBases
                Me.CboBaseDatos.Items.Add(bdName)
            Next
        End If

        If AppConnection Then
            'Si es la conexión por defecto de la aplicación, extraemos los datos de la configuración del App
            With P_App.P_App_AppCfg

                ' Nulls are replaced in the app configuration object itself, not only in the
                ' controls.
                If .P_DBServerName Is Nothing Then .P_DBServerName = String.Empty
                If .P_DBCatalog Is Nothing Then .P_DBCatalog = String.Empty
                If .P_DBUserName Is Nothing Then .P_DBUserName = String.Empty
                If .P_DBPassword Is Nothing Then .P_DBPassword = String.Empty

                CboServidor.Text = .P_DBServerName
                CboBaseDatos.Text = .P_DBCatalog

                txt_Usuario.M_SetValue(.P_DBUserName, False)
                txt_Password.M_SetValue(.P_DBPassword, False)

                ' The checkbox works with short values, 1 for checked and 0 for unchecked.
                If .P_DBIntegratedSecurity = True Then
                    chk_IntegratedSecurity.M_SetValue(1, False)
                Else
                    chk_IntegratedSecurity.M_SetValue(0, False)
                End If
            End With

        Else ' No tiene la opcion de guardar en fichero.
            ' Auxiliary connections are never written to the app configuration, so saving to file
            ' is not offered.
            chk_Save.P_Enabled = False
        End If


        'Que recomiende un servidor si está vacío
        If String.IsNullOrEmpty(CboServidor.Text) AndAlso CboServidor.Items.Count > 0 Then
            CboServidor.SelectedIndex = 0
        End If

        'Que recomiende una base de datos si está vacia
        If String.IsNullOrEmpty(CboBaseDatos.Text) AndAlso CboBaseDatos.Items.Count > 0 Then
            CboBaseDatos.SelectedIndex = 0
        End If

        txt_Error.M_SetValue(P_ErrMsg, False)

        'Cargamos las conexiones disponibles
        oETConex = New ETConenctionsCfg()
        ' DisplayMember and ValueMember are set before DataSource so binding uses the name and id
        ' columns.
        If Not oETConex.dtGrdConexiones Is Nothing Then
            Me.CboConexiones.DisplayMember = "Name"
            Me.CboConexiones.ValueMember = "id"
            Me.CboConexiones.DataSource = oETConex.dtGrdConexiones
        End If
        ' Called last so the enabled state reflects the integrated-security value just loaded.
        RefreshControls()
    End Sub

    ''' <summary>
    ''' With a SQL config file every input is locked and E_RefreshControls is not raised; otherwise
    ''' only user and password follow the integrated-security checkbox.
    ''' </summary>
    Private Sub RefreshControls()
        If Not P_App.P_App_HasSqlConfigFile Then
            If Me.chk_IntegratedSecurity.M_GetValue = 1 Then 'Con seguridad integrada, no tiene que meter usuario ni contraseña
                txt_Usuario.P_Enabled = False
                txt_Password.P_Enabled = False
            Else
                txt_Usuario.P_Enabled = True
                txt_Password.P_Enabled = True
            End If
            RaiseEvent E_RefreshControls()
        Else
            txt_Usuario.P_Enabled = False
            txt_Password.P_Enabled = False
            chk_IntegratedSecurity.P_Enabled = False
            chk_Save.P_Enabled = False
            CboServidor.Enabled = False
            CboConexiones.Enabled = False
            CboBaseDatos.Enabled = False
            txt_Error.M_SetValue(P_ErrMsg, False)
        End If
    End Sub

    Private Sub chk_IntegratedSecurity_E_ControlChange(nValue As Short) Handles chk_IntegratedSecurity.E_ControlChange
        RefreshControls()
    End Sub

    Private Sub cmd_Ok_E_Click() Handles cmd_Ok.E_Click
        Dim oGluCfg As New ET_AppCfg
        Dim oData As BrisaNex.BrisaNex = Nothing
        Dim bFailConnect As Boolean = False

        ' A blank server or catalog after trimming makes the button do nothing, with no message.
        If Not String.IsNullOrEmpty(CboServidor.Text.Trim) AndAlso Not String.IsNullOrEmpty(CboBaseDatos.Text.Trim) Then
            'Event Before DBChange
            RaiseEvent E_BeforeDDBBChange()

            'Si tenemos servidor y base de datos, construimos un objeto de configuración de la base de datos
            With oGluCfg
                ' The database type always comes from the app configuration, even for an auxiliary
                ' connection.
                .P_DBType = P_App.P_App_AppCfg.P_DBType
                .P_DBServerName = CboServidor.Text.Trim
                .P_DBCatalog = CboBaseDatos.Text.Trim
                .P_DBIntegratedSecurity = (chk_IntegratedSecurity.M_GetValue = 1)
                .P_DBUserName = txt_Usuario.M_GetValue.ToString.Trim
                .P_DBPassword = txt_Password.M_GetValue.ToString.Trim
                .P_DBConnectionTimeOut = 20
            End With
            'Construimos un objeto con los datos introducidos
            StringConnection = oGluCfg.P_DBConnectionString
            ' The test object is always built with the DataBaseAux type, whatever DataBaseType
            ' holds.
            oData = New BrisaNex.BrisaNex(oGluCfg, BrisaNex.BrisaNex.ET_DDDBBType.DataBaseAux)
            ' A False result and an exception both mark failure and show message 14; only the
            ' exception fills txt_Error.
            Try
                If oData.M_PruebaConexion(SqlTest) = False Then 'Intentamos realizar la conexión
                    bFailConnect = True
                    QuaneDexMsg.M_WinFormsMsg(14, "", "")
                Else
                    QuaneDexMsg.M_WinFormsMsg(13, "", "")
                End If
            Catch ex As Exception
                bFailConnect = True
                txt_Error.M_SetValue(ex.Message, False)
                QuaneDexMsg.M_WinFormsMsg(14, "", "")
            End Try

            If bFailConnect = False Then
                'Si la conexión ha ido bien, lo cargamos o lo guardamos según lo seleccionado por el usuario.
                P_ReturnValue = "OK"
                If AppConnection Then
                    ' IIf returns Object, hence ToString; "2" means the save box is checked, "1"
                    ' means it is not.
                    P_App.P_ReturnValue = IIf(Me.chk_Save.M_GetValue = 1, "2", "1").ToString
                    'Si la conexión de DDBB es diferente de lo que tenia la aplicación, modificamos los parámetros.
                    With P_App.P_App_AppCfg
                        .P_DBServerName = CboServidor.Text.Trim
                        .P_DBCatalog = CboBaseDatos.Text.Trim
                        .P_DBUserName = txt_Usuario.M_GetValue.ToString.Trim
                        .P_DBPassword = txt_Password.M_GetValue.ToString.Trim
                        .P_DBIntegratedSecurity = (chk_IntegratedSecurity.M_GetValue = 1)
                    End With
                    'Si la aplicación se ha configurado para usar la base en lugar de los controles de usuario, 
                    'en esta parte y antes de inicializar difiere de los archivos 
                    'cargados, con lo que cargaria datos en los controles incorrectos.
                    'Llamaremos al gestor de eventos del app.
                    P_App.M_DataBaseChanged()

                    'Event After DBChange
                    RaiseEvent E_AfterDDBBChange()
                End If
                ' Reached only on success; after a failure the window stays open for another
                ' attempt.
                Me.Close()
            End If
        End If
    End Sub

    Private Sub chk_IntegratedSecurity_E_ControlValid(nValue As Short) Handles chk_IntegratedSecurity.E_ControlValid
        RefreshControls()
    End Sub

    Private Sub CmdConexiones_E_Click() Handles CmdConexiones.E_Click
        ' An already open connections window is shown modally and not disposed; a newly created
        ' one is disposed once its dialog closes.
        Dim oFrm As ET_F_BaseClass = P_App.ActiveWindow("ET_F_DBConnections")
        If Not oFrm Is Nothing Then
            oFrm.ShowDialog()
        Else
            oFrm = New ET_F_DBConnections
            oFrm.P_App = Me.P_App
            ' The value 1 here is what makes E_SetUp of the opened window treat it as a
            ' non-application connection.
            oFrm.P_DBId = 1 'Esto sirve como parámetro para que no cargue el botón de comprobar conexión.

            oFrm.ShowDialog()
            oFrm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Ignored while loading. A value that does not parse, or parses to 0, leaves IdReg at 0 and is
    ''' skipped. Example: value "3" copies entry 3 into the server, catalog, security, user and
    ''' password controls.
    ''' </summary>
    Private Sub CboConexiones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboConexiones.SelectedIndexChanged
        If Not P_IsLoading Then
            If Not Me.CboConexiones.SelectedValue Is Nothing Then
                Dim IdReg As Integer = 0
                Integer.TryParse(CStr(CboConexiones.SelectedValue), IdReg)

                If IdReg <> 0 Then
                    Dim oCone As ETConenctionsCfg.ConenctionsCfg = oETConex.GetById(IdReg)
                    If Not oCone Is Nothing Then
                        CboServidor.Text = oCone.Server
                        CboBaseDatos.Text = oCone.Catalog
                        chk_IntegratedSecurity.M_SetValue(oCone.IntegratedSecurity, False)
                        txt_Usuario.M_SetValue(oCone.User, False)
                        txt_Password.M_SetValue(oCone.Password, False)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the connections file on each activation, so entries changed in the connections
    ''' window appear on return. Setting the value to -1 clears the selection, and the list is
    ''' enabled only with more than one row; one row leaves it disabled.
    ''' </summary>
    Private Sub ET_F_DBSettings_E_WndActivated(nWindowState As Integer) Handles Me.E_WndActivated
        If Not oETConex Is Nothing Then
            oETConex.CargaFichero(True)
            Me.CboConexiones.SelectedValue = -1
            Me.CboConexiones.Enabled = oETConex.dtGrdConexiones.Rows.Count > 1
        End If
    End Sub

    ''' <summary>
    ''' A caller-supplied query is kept. For the _Sql type, DataBaseApp probes Sys_tab1 and any
    ''' other type probes tab_1; other database types leave the query empty.
    ''' </summary>
    Private Sub GetSQLTest()
        If String.IsNullOrEmpty(P_SqlTest) Then
            Select Case Me.P_App.P_App_AppCfg.P_DBType
                Case ET_AppCfg.dbType._Sql
                    If DataBaseType = BrisaNex.BrisaNex.ET_DDDBBType.DataBaseApp Then
                        P_SqlTest = "select top 1 tb1_id from Sys_tab1"
                    Else
                        P_SqlTest = "select top 1 tb1_id from tab_1"
                    End If
            End Select
        End If
    End Sub

End Class
