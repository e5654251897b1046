Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml.Serialization

Public Class ET_F_Main

    ''' <summary>
    ''' Shape of the XML settings file read by M_LoadDatabase. Element names are the property names,
    ''' and XmlSerializer needs this class to have a public parameterless constructor.
    ''' </summary>
    Class SQLConfig
        ''' <summary>
        ''' Nombre de servidor de la base de datos
        ''' </summary>
        Public Property P_DBServerName As String
        ''' <summary>
        ''' Catálogo de base de datos
        ''' </summary>
        Public Property P_DBCatalog As String
        ''' <summary>
        ''' Usuario de acceso a la base de datos
        ''' </summary>
        Public Property P_DBUserName As String
        ''' <summary>
        ''' Contraseña de acceso a la base de datos
        ''' </summary>
        Public Property P_DBPassword As String
        ''' <summary>
        ''' Nombre de aplicación de acceso a la base de datos
        ''' </summary>
        Public Property P_DBApplicationName As String
        ''' <summary>
        ''' Si se ha de usar la seguridad integrada de windows
        ''' </summary>
        Public Property P_DBIntegratedSecurity As Boolean
        ''' <summary>
        ''' Tiempo máximo de espera al establecer la conexión a base de datos
        ''' </summary>
        Public Property P_DBConnectionTimeOut As Integer
        ''' <summary>
        ''' Motor de base de datos (SQL Server si falta)
        ''' </summary>
        Public Property P_DBType As BrisaNex.ET_AppCfg.dbType
    End Class

#Region "Properties"

#Region "General"

    ''' <summary>
    ''' Indica si la aplicación está en modo pruebas
    ''' </summary>
    Public Property P_TestMode As Boolean

    ''' <summary>
    ''' Indica si los ensambles se han compilado con opciones de depuración
    ''' </summary>
    Friend ReadOnly Property P_IsDebugCompilation As Boolean
        Get
            Return _isDebugCompilation
        End Get
    End Property

    ''' <summary>
    ''' Punto de intercambio de valores com la ventana padre.
    ''' </summary>
    Private _ReturnValue As String = String.Empty
    ''' <summary>
    ''' ET_F_DBSettings reports success through this value. Load treats an empty value after the
    ''' dialog as a cancel.
    ''' </summary>
    Public Property P_ReturnValue() As String
        Get
            Return _ReturnValue
        End Get
        Set(ByVal Value As String)
            _ReturnValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Objeto que contieen el Path donde se guardan los Informes
    ''' </summary>
    Public Property P_App_AppCfg As BrisaNex.ET_AppCfg

    ''' <summary>
    ''' Objeto app para almacenar todos los parametros generales de la aplicación.
    ''' </summary>
    Public Property P_App_UsrCfg As ET_SysCfg.ET_UsrCfg

    ''' <summary>
    ''' Objeto que recoge que base de datos usar.
    ''' </summary>
    Public Property P_App_Data As BrisaNex.BrisaNex

    ''' <summary>
    ''' Indica que la aplicación tiene control de usuarios
    ''' </summary>
    Dim _App_HasUserControl As Boolean
    Public Property P_App_HasUserControl() As Boolean
        Get
            Return _App_HasUserControl
        End Get
        Set(ByVal Value As Boolean)
            _App_HasUserControl = Value
        End Set
    End Property

    ''' <summary>
    ''' Indica que la aplicación tiene acceso a base de datos
    ''' </summary>
    Dim _App_HasDataBase As Boolean
    <System.ComponentModel.Description("Indica que si la aplicación tiene acceso a base de datos"), _
    System.ComponentModel.Category("ET")> _
    Public Property P_App_HasDataBase() As Boolean
        Get
            Return _App_HasDataBase
        End Get
        Set(ByVal Value As Boolean)
            _App_HasDataBase = Value
        End Set
    End Property

    ''' <summary>
    ''' Nombre de la columna del esquema que contiene el nombre de la tabla
    ''' </summary>
    Public Const DDBBSchemaTableName = "Table_Name"

    ''' <summary>
    ''' Indica que el tipo de la base de datos a usar
    ''' </summary>
    Dim App_DataBaseType As BrisaNex.BrisaNex.ET_DDDBBType = 0
    <System.ComponentModel.Description("Indica que el tipo de la base de datos a usar"), _
    System.ComponentModel.Category("ET")> _
    Public Property P_App_DataBaseType() As BrisaNex.BrisaNex.ET_DDDBBType
        Get
            Return App_DataBaseType
        End Get
        Set(ByVal Value As BrisaNex.BrisaNex.ET_DDDBBType)
            App_DataBaseType = Value
        End Set
    End Property

    ''' <summary>
    ''' Indica que si la aplicación es multiempresa
    ''' </summary>
    Dim _App_HasCompanys As Boolean
    <System.ComponentModel.Description("Indica que si la aplicación es multiempresa"), _
    System.ComponentModel.Category("ET")> _
    Public Property P_App_HasCompanys() As Boolean
        Get
            Return _App_HasCompanys
        End Get
        Set(ByVal Value As Boolean)
            _App_HasCompanys = Value
        End Set
    End Property

    ''' <summary>
    ''' Indica que si la aplicación es multiplataforma
    ''' </summary>
    Dim _App_HasPlatforms As Boolean
    <System.ComponentModel.Description("Indica que si la aplicación es multiplataforma"), _
    System.ComponentModel.Category("ET")> _
    Public Property P_App_HasPlatforms() As Boolean
        Get
            Return _App_HasPlatforms
        End Get
        Set(ByVal Value As Boolean)
            _App_HasPlatforms = Value
        End Set
    End Property

    ''' <summary>
    ''' Indica que si la aplicación tiene tabla de parametros generales
    ''' </summary>
    Dim _App_HasSysParams As Boolean
    <System.ComponentModel.Description("Indica que si la aplicación tiene tabla de parametros generales"), _
    System.ComponentModel.Category("ET")> _
    Public Property P_App_HasSysParams() As Boolean
        Get
            Return _App_HasSysParams
        End Get
        Set(ByVal Value As Boolean)
            _App_HasSysParams = Value
        End Set
    End Property

    ''' <summary>
    ''' Objeto que encapsulará todas las funciones, metodos y propiedades relativos a la seguridad
    ''' </summary>
    Dim _P_App_Security As ET_Security.ET_Security
    <System.ComponentModel.Description("Objeto que encapsulará todas las funciones, metodos y propiedades relativos a la seguridad"), _
    System.ComponentModel.Category("ET")> _
    Public Property P_App_Security() As ET_Security.ET_Security
        Get
            Return _P_App_Security
        End Get
        Set(ByVal Value As ET_Security.ET_Security)
            _P_App_Security = Value
        End Set
    End Property

    ''' <summary>
    ''' Objeto de configuración del nuevo sistema de seguridad.
    ''' </summary>
    Public Property P_SecuriyConfigExt As ET_Security.ConfigPrivilegiosExternos

    ''' <summary>
    ''' Modo en que se han de guardar los excel
    ''' </summary>
    Dim _P_ExcelSaveMode As Short
    <System.ComponentModel.Description("Modo en que se han de guardar los excel"), _
    System.ComponentModel.Category("ET")> _
    Public Property P_ExcelSaveMode() As Short
        Get
            Return _P_ExcelSaveMode
        End Get
        Set(ByVal Value As Short)
            _P_ExcelSaveMode = Value
        End Set
    End Property

    Public Property P_dtDBTables As DataTable
        Get
            Return _P_dtDBTables
        End Get
        Set(ByVal Value As DataTable)
            _P_dtDBTables = Value
        End Set
    End Property
    Dim _P_dtDBTables As DataTable

    Public Property P_FileStorageSystem As Short = 0
    ''' <summary>
    ''' Values of P_FileStorageSystem: how the application keeps its files.
    ''' </summary>
    Public Enum FileStorageSystem As Short
        VirtualObjects
    End Enum

    ''' <summary>
    ''' Indica que si hay versión
    ''' </summary>
    Dim _App_HasVersion As Boolean
    <System.ComponentModel.Description("Indica que si hay versión"), _
    System.ComponentModel.Category("ET")> _
    Public Property P_App_HasVersion() As Boolean
        Get
            Return _App_HasVersion
        End Get
        Set(ByVal Value As Boolean)
            _App_HasVersion = Value
        End Set
    End Property

    ''' <summary>
    ''' Indica que si debe bloquearse la aplicación si no se recibe el parámetro 'N'
    ''' </summary>
    Dim _App_HasBlockParam As Boolean
    ''' <summary>
    ''' When True, startup without the N argument warns and tries to close.
    ''' </summary>
    <System.ComponentModel.Description("Indica que si debe bloquearse la aplicación si no se recibe el parámetro 'N'"), _
    System.ComponentModel.Category("ET")> _
    Public Property P_App_HasBlockParam() As Boolean
        Get
            Return _App_HasBlockParam
        End Get
        Set(ByVal Value As Boolean)
            _App_HasBlockParam = Value
        End Set
    End Property

    ''' <summary>
    ''' Modo de busqueda de los DBTextBox se usará para realizar las busquedas. 1 - Igual, 2 - Comienze, 3 - Termine, 4 - Contenga
    ''' </summary>
    Dim _App_SearchTextMode As Byte = 2
    ''' <summary>
    ''' Modes are 1 equal, 2 begins with, 3 ends with, 4 contains, and 5 contains ignoring case.
    ''' Only 1 to 4 are accepted as an argument to M_GetSqlTextFieldFilter.
    ''' </summary>
    <System.ComponentModel.Description("Modo de busqueda de los DBTextBox se usará para realizar las busquedas. 1 - Igual, 2 - Comienze, 3 - Termine, 4 - Contenga"), _
    System.ComponentModel.Category("ET"), _
    System.ComponentModel.DefaultValue(2)> _
    Public Property P_App_SearchTextMode() As Byte
        Get
            Return _App_SearchTextMode
        End Get
        Set(ByVal Value As Byte)
            _App_SearchTextMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Ruta relativa donde se encuentra el fichero de configuración de base de datos
    ''' </summary>
    Dim _App_SqlConfigFile As String = "\config\SQLConfig.xml"
    ''' <summary>
    ''' This path is appended to the current working directory. An empty value disables the settings
    ''' file.
    ''' </summary>
    <System.ComponentModel.Description("Ruta relativa donde se encuentra el fichero de configuración de base de datos"), _
    System.ComponentModel.Category("ET"), System.ComponentModel.DefaultValue("\config\SQLConfig.xml")> _
    Public Property P_App_SqlConfigFile() As String
        Get
            Return _App_SqlConfigFile
        End Get
        Set(ByVal Value As String)
            _App_SqlConfigFile = Value
        End Set
    End Property

    ''' <summary>
    ''' Si la aplicación tiene fichero de configuración de base de datos
    ''' </summary>
    Dim _App_HasSqlConfigFile As Boolean
    <System.ComponentModel.Description("Si la aplicación tiene fichero de configuración de base de datos"), _
    System.ComponentModel.Category("ET")> _
    Public ReadOnly Property P_App_HasSqlConfigFile() As Boolean
        Get
            Return _App_HasSqlConfigFile
        End Get
    End Property

    ''' <summary>
    ''' evento que salta al terminar la carga inicial de la aplicación
    ''' </summary>
    Public Event E_App_SetUp()

    ''' <summary>
    ''' evento que salta al activarse un formulario hijo
    ''' </summary>
    Public Event E_App_MdiChildActivate()

    ''' <summary>
    ''' evento que salta después de inicializar la ventana
    ''' necesario para cargar los datos IMPORTANTE PONERLO EN ET_F_Main_E_App_InitEvent
    ''' </summary>
    Public Event E_App_Init(ByVal sender As System.Object, ByVal e As System.EventArgs)


    '''<summary>
    '''evento que salta después de conectar con la base de datos.
    '''necesario para inicializar algunos componentes 
    '''</summary>
    Public Event E_App_DDBBConnected()

    ''' <summary>
    ''' evento que salta después de crear un form, el form está creado pero ni inicializado ni visualizado
    ''' </summary>
    ''' <param name="oNewForm">nuevo formulario creado</param>
    Public Event E_App_AfterDoForm(ByRef oNewForm As ET_F_BaseClass)


    Public Event E_App_BarMessage(ByVal cCadena As String)

    ''' <summary>
    ''' avisa que ha cambiado el usuario de la aplicación
    ''' </summary>
    Public Event E_App_UserChange(ByRef oAppUsrCfg As ET_SysCfg.ET_UsrCfg, ByRef lOkToUserChange As Boolean)

    ''' <summary>
    ''' ID de la empresa activa
    ''' </summary>
    Dim _EmpresaActiva As Integer = 0

    ''' <summary>
    ''' Nombre de la empresa activa
    ''' </summary>
    Dim _EmpresaActivaNombre As String = String.Empty

    Public ReadOnly Property P_EmpresaActiva() As Integer
        Get
            Return _EmpresaActiva
        End Get
    End Property

    Public ReadOnly Property P_EmpresaActivaNombre() As String
        Get
            Return _EmpresaActivaNombre
        End Get
    End Property

    ''' <summary>
    ''' ID de la plataforma activa
    ''' </summary>
    Dim _PlataformaActiva As Integer = 0

    ''' <summary>
    ''' Nombre de la plataforma activa
    ''' </summary>
    Dim _PlataformaActivaNombre As String = String.Empty

    Public ReadOnly Property P_PlataformaActiva() As Integer
        Get
            Return _PlataformaActiva
        End Get
    End Property

    Public ReadOnly Property P_PlataformaActivaNombre() As String
        Get
            Return _PlataformaActivaNombre
        End Get
    End Property


    '''<summary>
    '''usar este evento para test de formularios
    ''' de esta forma podemos clavar los formularios y dejarlos el mismo estado de ejecución siempre
    '''</summary>
    '''<remarks>esto solo se debe usar en test</remarks>
    Public Event Test()

    ''' <summary>
    ''' Versión de la aplicación
    ''' </summary>
    Dim _AppVersion As String = String.Empty
    <System.ComponentModel.Description("Versión de la aplicación"), _
    System.ComponentModel.Category("ET")> _
    Public ReadOnly Property P_APP_Version() As String
        Get
            Return _AppVersion
        End Get
    End Property

    Public Event E_ShowDDBBcfg(ByRef lShowDDBBCfg As Boolean, ByRef lExit As Boolean)

    Public Event E_SetInitialCompany(ByRef lBuscaEmpresaPredeterminada As Boolean)

    ''' <summary>
    ''' Indica si la versión del ensamblado es una compilación de depuración.
    ''' </summary>
    Dim _isDebugCompilation As Boolean

#End Region

#End Region

#Region "Events form"

    Private Sub ET_F_Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is cancelled while any MDI child is still open.
        If Me.ActiveMdiChild Is Nothing Then
        Else
            QuaneDexMsg.M_WinFormsMsg(4, "", "")
            e.Cancel = True
        End If
    End Sub

    Private Sub ET_F_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The logo loads before the DesignMode check, so the designer also shows it. The file is
        ' looked up relative to the current working directory.
        If File.Exists("Logo_Empresa_Background.png") Then
            Me.BackgroundImage = Image.FromFile("Logo_Empresa_Background.png")
        End If

        If Me.DesignMode Then Exit Sub

        ' This is the base caption M_SetAppCaption builds on. It must be saved before anything
        ' changes Me.Text.
        _oldCaption = Me.Text

        'creamos al nuevo objeto de la configuración de la aplicación
        Me.P_App_AppCfg = New BrisaNex.ET_AppCfg()


        ' Load Params
        '  Add here the new params
        ' =================================================================
        M_App_LoadParams()
        If Me.IsDisposed Then Exit Sub
        ' =================================================================

        'lanzamos el evento de inicialización
        RaiseEvent E_App_Init(sender, e)

        'comprobamos si es aplicación trabaja con una base de datos
        If Me.P_App_HasDataBase Then

            Dim lShowDDBBCfg As Boolean
            Dim lExit As Boolean

            Dim _strConnection = String.Empty
            ' This fills P_App_AppCfg, so P_App_AppCfg must already exist at this point.
            M_LoadDatabase()

            ' A server name containing "Seleccione" counts as unset, just like an empty server or
            ' catalog.
            If String.IsNullOrEmpty(P_App_AppCfg.P_DBServerName) OrElse _
                String.IsNullOrEmpty(P_App_AppCfg.P_DBCatalog) OrElse _
                P_App_AppCfg.P_DBServerName.Contains("Seleccione") Then
                lShowDDBBCfg = True
            End If

            If Not lShowDDBBCfg Then
                Dim oConn As New BrisaNex.BrisaNex(Me.P_App_AppCfg, 1)
                Try
                    oConn.M_PruebaConexion()
                Catch ex As Exception
                    ' The full exception text is kept so the settings dialog can show why the test
                    ' connection failed.
                    _strConnection = ex.ToString
                    lShowDDBBCfg = True
                End Try
            End If

            ' Handlers receive the computed flag by reference. They can force or suppress the
            ' settings dialog, or request an exit.
            RaiseEvent E_ShowDDBBcfg(lShowDDBBCfg, lExit)
            If lShowDDBBCfg Then
                Dim oDBConnection As New ET_F_DBSettings
                oDBConnection.P_App = Me
                oDBConnection.P_DataBaseType = Me.App_DataBaseType
                oDBConnection.P_DBId = 0
                oDBConnection.P_ErrMsg = _strConnection
                oDBConnection.ShowDialog()
                ' The settings dialog reports success through P_ReturnValue. Empty means the user
                ' left without confirming, and the application exits.
                lExit = String.IsNullOrEmpty(Me.P_ReturnValue)
            End If

            ' After the settings dialog has been shown, this method does not connect. Only the
            ' path that skipped the dialog calls ConnectNewDatabase here.
            If lExit OrElse Me.P_App_AppCfg Is Nothing OrElse String.IsNullOrEmpty(Me.P_App_AppCfg.P_DBServerName) Then
                Me.M_App_Close()
                Exit Sub
            ElseIf Not lShowDDBBCfg Then
                If Not ConnectNewDatabase() Then
                    Me.M_App_Close()
                    Exit Sub
                End If
            End If

        End If

        'carga parámetros generales del sys
        Me.M_Load_SysParameters()

        'Version
        Me.M_App_LoadVersion()
        If Me.P_App_HasDataBase Then Me.M_SetAppCaption()

        RaiseEvent E_App_SetUp()

    End Sub

    Private Sub M_LoadDatabase()
        ' An empty P_App_SqlConfigFile disables the settings file entirely.
        If Not String.IsNullOrEmpty(_App_SqlConfigFile) Then
            ' The path is resolved against the current working directory, not the executable's
            ' folder.
            Dim sqlPath As String = System.Environment.CurrentDirectory & "\" & Me.P_App_SqlConfigFile
            Try
                ' Any error reading or parsing the file is ignored. The settings keep their
                ' previous values, and the empty-server check in Load then opens the settings
                ' dialog.
                If File.Exists(sqlPath) Then
                    ' This is set as soon as the file exists, even if reading or parsing it fails
                    ' below.
                    _App_HasSqlConfigFile = True

                    Dim sqlConfigContent As String = File.ReadAllText(sqlPath)

                    Dim serializer As New XmlSerializer(GetType(SQLConfig))

                    Dim oSQLConfig As SQLConfig
                    Using stream As New StringReader(sqlConfigContent)
                        oSQLConfig = serializer.Deserialize(stream)
                    End Using

                    ' All eight settings are overwritten. An element missing from the XML becomes
                    ' Nothing, False or 0, because XmlSerializer leaves defaults for absent
                    ' elements.
                    With P_App_AppCfg
                        .P_DBServerName = oSQLConfig.P_DBServerName
                        .P_DBCatalog = oSQLConfig.P_DBCatalog
                        .P_DBUserName = oSQLConfig.P_DBUserName
                        .P_DBPassword = oSQLConfig.P_DBPassword
                        .P_DBApplicationName = oSQLConfig.P_DBApplicationName
                        .P_DBIntegratedSecurity = oSQLConfig.P_DBIntegratedSecurity
                        .P_DBConnectionTimeOut = oSQLConfig.P_DBConnectionTimeOut
                        .P_DBType = oSQLConfig.P_DBType
                    End With
                End If
            Catch
            End Try
        End If
    End Sub

#End Region

#Region "App Events"

    Private _oldCaption As String
    'control de texto con el foco en la ventana activa
    Public Function M_ActiveTextBox() As TextBoxBase
        Dim oControl As Control = Me.ActiveMdiChild
        Do While TypeOf oControl Is ContainerControl AndAlso CType(oControl, ContainerControl).ActiveControl IsNot Nothing
            oControl = CType(oControl, ContainerControl).ActiveControl
        Loop
        Return TryCast(oControl, TextBoxBase)
    End Function

    'evento para cortar
    Public Sub M_App_Cut()
        M_ActiveTextBox()?.Cut()
    End Sub

    'evento para copiar
    Public Sub M_App_Copy()
        M_ActiveTextBox()?.Copy()
    End Sub

    'evento para pegar
    Public Sub M_App_Paste()
        M_ActiveTextBox()?.Paste()
    End Sub

    'desacer
    Public Sub M_App_Undo()
        M_ActiveTextBox()?.Undo()
    End Sub

    'rehacer
    Public Sub M_App_Redo()
        TryCast(M_ActiveTextBox(), RichTextBox)?.Redo()
    End Sub

    'evento para imprimir
    Public Sub M_App_Print()
        If (Me.ActiveMdiChild Is Nothing) Then
        Else
            'llamo al evento de imprimir del formulario
            Try
                ' A child that is not ET_F_BaseClass fails the cast, and that failure is shown as
                ' a message.
                CType(Me.ActiveMdiChild, ET_F_BaseClass).M_Print()
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Save errors are swallowed, so a failed save shows no message from here.
    ''' </summary>
    Public Sub M_App_Save(Optional lCloseWindow As Boolean = True)

        If (Me.ActiveMdiChild Is Nothing) Then
        Else
            ' An ET_F_Edit child is saved as ET_F_Edit; any other child is saved as ET_F_BaseClass.
            If TypeOf Me.ActiveMdiChild Is ET_F_Edit Then
                Try
                    'llamo al evento de guardar del formulario
                    With CType(Me.ActiveMdiChild, ET_F_Edit)
                        ' Validate runs before saving so the focused control commits its pending
                        ' value.
                        .Validate()
                        .M_DBSave(lCloseWindow)
                    End With
                Catch ex As Exception
                End Try
            Else
                Try
                    'llamo al evento de guardar del formulario
                    With CType(Me.ActiveMdiChild, ET_F_BaseClass)
                        .Validate()
                        .M_DBSave(lCloseWindow)
                    End With
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Public Sub M_App_Close()
        ' The window closes and disposes only when no MDI child is open. Otherwise message 4 is
        ' shown and the window stays. Callers continue either way.
        If (Me.ActiveMdiChild Is Nothing) Then
            Close()
            MyBase.Dispose()
        Else
            QuaneDexMsg.M_WinFormsMsg(4, "", "")
        End If
    End Sub

#End Region

#Region "Load Parameters"

    Private Const sqlSelectSysParam As String = "SELECT spr_id, spr_int, spr_char FROM Sys_Parameters"

    Private P_SysParameters As List(Of SysParameters)

    ''' <summary>
    ''' Carga los parámetros generales de la aplicación
    ''' SOLO CARGA LOS PARAMETROS QUE HAY  EN LA TABLA Sys_parameters
    ''' </summary>
    Private Sub M_Load_SysParameters()
        If P_App_HasSysParams Then
            P_SysParameters = New List(Of SysParameters)()
            ' Only rows present in Sys_Parameters load. The list is replaced, not merged, on each
            ' call.
            For Each oRow As DataRow In P_App_Data.M_DBSQLExec(sqlSelectSysParam, "TMP_SYSPARAMETERS", False, False, Nothing).Rows
                P_SysParameters.Add(New SysParameters() With {.p_id = oRow(0), .p_int = oRow(1), .p_str = oRow(2).ToString()})
            Next
        End If
    End Sub

    ''' <summary>
    ''' Needs M_Load_SysParameters to have run. A missing code also returns 0, so 0 cannot tell
    ''' "absent" from a stored 0. With duplicate ids the first row wins.
    ''' </summary>
    Public Function M_App_GetSysParam_Int(ByVal code As Integer) As Integer
        If Not P_App_HasSysParams Then
            QuaneDexMsg.M_WinFormsMsg(10, "", "")
            Return 0
        End If

        Dim oSysParameters = P_SysParameters.Find(Function(x) x.p_id = code)
        If oSysParameters IsNot Nothing Then
            Return oSysParameters.p_int
        End If

        QuaneDexMsg.M_WinFormsMsg(11, code.ToString, "")
        Return 0
    End Function

    ''' <summary>
    ''' A missing code returns an empty string, the same as a stored empty value.
    ''' </summary>
    Public Function M_App_GetSysParam_Str(ByVal code As Integer) As String
        If Not P_App_HasSysParams Then
            QuaneDexMsg.M_WinFormsMsg(10, "", "")
            Return String.Empty
        End If

        Dim oSysParameters = P_SysParameters.Find(Function(x) x.p_id = code)
        If oSysParameters IsNot Nothing Then
            Return oSysParameters.p_str
        End If

        QuaneDexMsg.M_WinFormsMsg(11, code.ToString, "")
        Return String.Empty
    End Function

    <Obsolete>
    Public Function M_App_GetSysParams(ByVal cParamName As String) As String

        Dim cValue As String

        If Not Me.P_App_HasSysParams Then
            QuaneDexMsg.M_WinFormsMsg(10, "", "")
            Return String.Empty
        Else
            Try

                ' Reads row 0 of a SYS_PARAMETERS table inside P_App_Data as a DataSet. Any
                ' failure, including a missing column, shows message 11 and returns empty.
                cValue = DirectCast(Me.P_App_Data, DataSet).Tables("SYS_PARAMETERS").Rows(0).Item(cParamName).ToString

            Catch ex As Exception
                QuaneDexMsg.M_WinFormsMsg(11, cParamName, "")
                Return String.Empty
            End Try
            Return cValue
        End If

    End Function

    Private Class SysParameters
        Public p_id As Integer
        Public p_int As Integer
        Public p_str As String
    End Class
    
#End Region

#Region "Other Functions"

    'evento lanzado por el child al activarse
    Private Sub ET_F_Main_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        ' Under Mono the child brought up through the window list gets no Activated of its own.
        If TypeOf Me.ActiveMdiChild Is ET_F_BaseClass Then CType(Me.ActiveMdiChild, ET_F_BaseClass).M_Activate()
        RaiseEvent E_App_MdiChildActivate()
    End Sub

    ''' <summary>
    ''' Comprueba si existe un método con un nombre dado en el objeto solicitado.
    ''' </summary>
    Public Shared Function HasMethod(ByVal objectToCheck As Object, ByVal methodName As String) As Boolean
        ' Only public members are searched, and the name must match exactly, including case.
        ' Overloads count as one match.
        Return Array.FindIndex(objectToCheck.GetType().GetMethods(), Function(p As System.Reflection.MethodInfo) p.Name.Equals(methodName)) > -1
    End Function
    ''' <summary>
    ''' Comprueba si existe un propiedad con un nombre dado en el objeto solicitado.
    ''' </summary>
    Public Shared Function HasProperty(ByVal objectToCheck As Object, ByVal propertyName As String) As Boolean
        ' Only public properties are searched, and the name must match exactly, including case.
        Return Array.FindIndex(objectToCheck.GetType().GetProperties(), Function(p As System.Reflection.PropertyInfo) p.Name.Equals(propertyName)) > -1
    End Function

    ''' <summary>
    ''' ejecuta un formulario a través del nombre...
    ''' </summary>
    Public Overridable Function M_App_DoForm(ByVal cForm As String, Optional ByVal cAssemblyName As String = "", Optional ByVal nId As Integer = 0, Optional ByVal cPar1 As String = "", Optional ByVal cPar2 As String = "",
                                            Optional ByVal cPar3 As String = "", Optional ByVal cPar4 As String = "", Optional ByVal cPar5 As String = "", Optional ByVal cPar6 As String = "",
                                            Optional ByVal cPar7 As String = "", Optional ByVal cPar8 As String = "", Optional ByVal cPar9 As String = "", Optional ByVal cPar10 As String = "") As ET_F_BaseClass
        ' The base returns Nothing. Applications override this to create forms by name.
        Return Nothing
    End Function

    Public Overridable Sub M_FormClosed(ByVal cFormName As String)
        'se debe sobre-escribir el metodo en las aplicaciones que lo necesiten
    End Sub

    ''' <summary>
    ''' ejecuta un formulario a través del nombre, pero de forma modal
    ''' </summary>
    ''' <param name="cForm">nombre del formulario a ejecutar</param>
    ''' <param name="nId">id del registro a buscar para ejecutar</param>
    ''' <param name="cPar1">parametro 1, no se esta usando</param>
    ''' <param name="cPar2">parametro 2, no se esta usando</param>
    ''' <param name="cPar3">parametro 3, no se esta usando</param>
    ''' <param name="cPar4">parametro 4, no se esta usando</param>
    ''' <param name="cPar5">parametro 5, no se esta usando</param>
    ''' <param name="cPar6">parametro 6, no se esta usando</param>
    ''' <param name="cPar7">parametro 7, no se esta usando</param>
    ''' <param name="cPar8">parametro 8, no se esta usando</param>
    ''' <param name="cPar9">parametro 9, no se esta usando</param>
    ''' <param name="cPar10">parametro 10, no se esta usando</param>
    ''' <returns>form activo</returns>
    Public Overridable Function M_App_DoModalForm(ByVal cForm As String, Optional ByVal cAssemblyName As String = "", Optional ByVal nId As Integer = 0, Optional ByVal cPar1 As String = "", Optional ByVal cPar2 As String = "", Optional ByVal cPar3 As String = "", Optional ByVal cPar4 As String = "", Optional ByVal cPar5 As String = "", Optional ByVal cPar6 As String = "", Optional ByVal cPar7 As String = "", Optional ByVal cPar8 As String = "", Optional ByVal cPar9 As String = "", Optional ByVal cPar10 As String = "") As ET_F_BaseClass
        Return Nothing
    End Function

    ''' <summary>
    ''' retorna la ventana activa con el nombre pasado por parametrp
    ''' </summary>
    ''' <param name="cName">nombre del form a buscar</param>
    ''' <returns>el form buscado o vacio</returns>
    Public Function ActiveWindow(ByVal cName As String) As ET_F_BaseClass
        Dim jCont As Integer
        For jCont = 0 To Me.MdiChildren.Length - 1
            ' The first child whose Name matches exactly is brought forward. Every MDI child is
            ' expected to derive from ET_F_BaseClass, or the cast throws.
            If Me.MdiChildren(jCont).Name = cName Then
                Me.MdiChildren(jCont).Activate()
                Me.MdiChildren(jCont).Visible = True
                Me.MdiChildren(jCont).Focus()
                Return CType(Me.MdiChildren(jCont), ET_F_BaseClass)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Envia un mensaje a la barra de estado.
    ''' </summary>
    ''' <param name="cMessage">Mensaje a presentar.</param>
    Public Sub M_BarMessage(ByVal cMessage As String)
        RaiseEvent E_App_BarMessage(cMessage)
    End Sub

#End Region

#Region " Database Functions "

    Public Sub M_DataBaseChanged()
        ' The result is ignored. On failure the earlier steps may already have replaced P_App_Data
        ' and P_App_UsrCfg.
        ConnectNewDatabase()
    End Sub

    Private Function ConnectNewDatabase() As Boolean

        'carga en App_data la configuración para conectarse con la nueva base de datos
        Me.P_App_Data = New BrisaNex.BrisaNex(Me.P_App_AppCfg, Me.P_App_DataBaseType)

        'creamos un objeto que recoga la información del usuario
        'y le pasamos App_Data para que realize todas las consultas del usuario
        ' y lo cargue perfectamente
        Me.P_App_UsrCfg = New ET_SysCfg.ET_UsrCfg(Me.P_App_Data)

        ' The table list is replaced on every connection. M_IsTableRegistered and M_CargaTab2 read
        ' it, matching on table name only and ignoring schema.
        P_dtDBTables = P_App_Data.M_DBSQLExec("SELECT Table_Schema, Table_Name FROM information_schema.tables", "SYS_TABLES", False, True, Nothing)

        Dim cSysOptionTableName As String
        ' A configured table name wins. Otherwise the name depends on the database type.
        If String.IsNullOrEmpty(Me.P_SecuriyConfigExt.cSysOptionTable) Then
            If Me.P_App_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.MSSQL_2005 Then
                cSysOptionTableName = "Sys_Options"
            Else
                cSysOptionTableName = "Sys_Opcion"
            End If
        Else
            cSysOptionTableName = Me.P_SecuriyConfigExt.cSysOptionTable
        End If

        ' The options table is required only when the application uses system parameters. If it is
        ' missing, the window closes and the connection counts as failed.
        If Me.P_App_HasSysParams AndAlso _
            P_dtDBTables.Select("Table_Name = '" & cSysOptionTableName & "'").Length = 0 Then
            QuaneDexMsg.M_WinFormsMsg(12, "", "")
            Me.Close()
            Return False
        End If

        ' Raised after the table list is loaded but before the user is set. Security rules by user
        ' later need P_App_Security, which is created only when the options table is registered.
        ' Without that table, P_App_Security keeps whatever it held before.
        RaiseEvent E_App_DDBBConnected()

        'sino se ha seleccionado un usurio active una ventana de selección de usuario
        If Not SetUsuarioActivo() Then
            ' A missing user, or a handler of E_App_UserChange that vetoes the change, stops the
            ' connection before security, languages or company load.
            Return False
        End If

        'si hay usuarios damos de alta el objeto para tener seguridad.
        If Me.M_IsTableRegistered(cSysOptionTableName) Then
            'ojo si App Data se hubiera realizado de forma global y compartido las conexiones en vez de como tenemos
            'la App la misma conexion estaria en todos los usuarios , en nuestro caso no , si agremos una nueva conexión
            'para el acceso de datos el array se busca otra , y si no existe se crea uno nuevo
            Me.P_App_Security = New ET_Security.ET_Security(Me.P_App_Data, Me.P_App_UsrCfg, Me.P_App_HasUserControl, P_SecuriyConfigExt)

            'Establecemos las reglas de seguridad para la aplicación.
            Me.P_App_Security.M_LoadSecurityRules(Me)
        End If
        'ahora tenemos que cargar los avisos interno.
        If Me.P_App_HasUserControl AndAlso Me.M_IsTableRegistered(cSysOptionTableName) Then
            ' hay control de usuarios cargamos las opciones restringidas que tenemos para el usuario en el menu
            Me.P_App_Security.M_LoadSecurityRulesByUSer(Me)
        End If

        ' Load language
        If Me.P_Multilanguage Then
            Me.P_ETLanguage = New ETLanguages()
            Me.P_ETLanguage.M_Load(P_App_Data)
        End If

        'llamamos a cargar tab_2
        Me.M_CargaTab2()

        ' Checking and setting active company
        M_SetActiveCompany()

        ' Chquing app colors by active company
        M_App_SetColors()

        ' This runs last because the caption reads the user, company and platform set above. At
        ' startup it runs before M_App_LoadVersion, so _AppVersion is still empty here. The
        ' platform is not set by this method; M_SetActivePlatform sets it.
        M_SetAppCaption()

        Return True
    End Function

#End Region

#Region " SQL Functions "

    Public Function M_GetSqlTextFieldFilter(ByVal SearchTextMode As Byte, ByVal Field As String, ByVal Search As String) As String
        ' Modes outside 1 to 4 take the application default. A mode of 5 passed in is replaced
        ' too, so the ilike case runs only when P_App_SearchTextMode is 5. If the default is also
        ' out of range, the result is empty and no filter applies.
        If SearchTextMode < 1 OrElse SearchTextMode > 4 Then
            SearchTextMode = Me.P_App_SearchTextMode
        End If

        ' Only Search has its single quotes doubled; Field goes in as given. Percent and
        ' underscore in Search still act as LIKE wildcards. Example: mode 2, Field "cli_name",
        ' Search "d'or" gives " and cli_name like 'd''or%'".
        Dim cSearch As String = Replace(Search, "'", "''")

        Select Case SearchTextMode
            Case 1
                Return " and " & Field & " = '" & cSearch & "'"
            Case 2 'Default : La búsqueda es similar
                Return " and " & Field & " like '" & cSearch & "%'"
            Case 3
                Return " and " & Field & " like '%" & cSearch & "'"
            Case 4
                Return " and " & Field & " like '%" & cSearch & "%'"
            Case 5 ' ILIKE
                Return " and " & Field & " ilike '%" & cSearch & "%'"
            Case Else
                Return String.Empty
        End Select
    End Function

#End Region

#Region "Empresa y plataforma"

    ''' <summary>
    ''' The id is set first because the name lookup, colours and caption all read it. This runs the
    ''' same access check as startup but does not re-read the user's default company.
    ''' </summary>
    Public Sub M_CompanyChanged(ByVal nAcyId As Integer)
        _EmpresaActiva = nAcyId
        SetDatosEmpresaActiva()
        M_App_SetColors()
        M_SetAppCaption()
    End Sub

    Private Function SetUsuarioActivo() As Boolean
        Dim lOk As Boolean = True
        If Me.P_App_HasUserControl Then
            Dim nResult = Me.P_App_UsrCfg.M_UsrCfgInit()
            If nResult <> 0 Then
                ' A non-zero init result n is shown as message n + 1000. For example, result 3
                ' shows message 1003.
                QuaneDexMsg.M_WinFormsMsg(nResult + 1000, Me.P_App_UsrCfg.P_UsrName, "")
                lOk = False
            End If
        Else
            ' Without user control, the session always runs as user 1.
            P_App_UsrCfg.P_UsrId = 1
            P_App_UsrCfg.P_UsrName = "Administrador"
            P_App_UsrCfg.P_UsrFullName = "Administrador"
        End If
        If lOk Then
            ' Handlers can veto through the by-reference flag, which becomes the return value.
            RaiseEvent E_App_UserChange(Me.P_App_UsrCfg, lOk)
        End If
        Return lOk
    End Function

    ''' <summary>
    ''' Comprueba si es necesario pedir empresa, lanza el evento para que el cliente 
    ''' nos pueda sobreescribir el codigo de busqueda
    ''' pide empresa
    ''' </summary>
    Public Sub M_SetActiveCompany()
        If Me.P_App_HasDataBase _
        AndAlso Me.P_App_HasCompanys Then
            Dim lSearch As Boolean = True

            ' A handler that sets the flag to False skips the lookup in the user table.
            RaiseEvent E_SetInitialCompany(lSearch)

            If lSearch AndAlso Me.P_App_UsrCfg.P_UsrId <> 0 Then
                ' search in user table
                Dim cSql As String
                If Me.P_App_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.MSSQL_2005 Then
                    cSql = "select syu_acy_id from SYS_USER where syu_id = " & Me.P_App_UsrCfg.P_UsrId.ToString()
                Else
                    cSql = "select syu_cia_id from Sys_Us where syu_id = " & Me.P_App_UsrCfg.P_UsrId.ToString()
                End If
                'selecciono
                Dim dtSql As DataTable = P_App_Data.M_DBSQLExec(cSql, "TMP_USR", False, False, Nothing)
                ' If the lookup does not return exactly one row, the previous company id is kept.
                If dtSql.Rows.Count = 1 Then
                    _EmpresaActiva = dtSql.Rows(0).Item(0)
                End If
                dtSql = Nothing
            End If
            ' With no company found, the user is warned and company 1 is used.
            If Me.P_EmpresaActiva = 0 Then
                MessageBox.Show("Debe especificar una empresa predeterminada en la ficha del usuario", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                _EmpresaActiva = 1
            End If
            SetDatosEmpresaActiva()
        End If
    End Sub

    ''' <summary>
    ''' Acomete las tareas para cargar los datos de empresa y del usuario con la empresa pasada.
    ''' </summary>
    Private Sub SetDatosEmpresaActiva()
        Dim cSql As String
        Dim cResult = String.Empty
        'primero comprobamos si es multi_empresa o si el usuario tiene acceso
        If Me.P_EmpresaActiva <> 0 Then

            ' Checking by user
            If Me.P_App_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.MSSQL_2005 AndAlso Me.P_App_HasUserControl Then
                ' Access is checked only on MSSQL_2005 with user control. A missing row or
                ' sya_check = 0 denies the company.
                Dim dt As List(Of Object) = Me.P_App_Data.M_DBSQLExecReader("select sya_check from Sys_UserCompany where sya_syu_id = " & Me.P_App_UsrCfg.P_UsrId.ToString() & " and sya_acy_id = " & Me.P_EmpresaActiva.ToString, Nothing)
                If dt.Count = 0 OrElse CInt(dt(0)) = 0 Then
                    MessageBox.Show("La empresa seleccionada no está permitida.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    M_App_Close()
                    ' Leaving here clears the company, so the denied id does not stay active.
                    _EmpresaActiva = 0
                    _EmpresaActivaNombre = String.Empty
                    Exit Sub
                End If
                dt = Nothing
            End If

            ' Loading app compnay description
            If Me.P_App_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.MSSQL_2005 Then
                cSql = "select acy_name from Acc_Company where acy_id = " & Me.P_EmpresaActiva
            Else
                cSql = "select cia_abrev from Cia where cia_id = " & Me.P_EmpresaActiva
            End If
            Dim oRes = Me.P_App_Data.M_DBSQLExecReader(cSql, Nothing)
            ' Trailing spaces are dropped before the name reaches the caption. Anything other than
            ' exactly one row leaves the name empty.
            If oRes.Count = 1 Then
                cResult = CStr(oRes(0)).TrimEnd()
            Else
                MessageBox.Show("Error al cargar la empresa activa " & Me.P_EmpresaActiva & " pongase en contacto con el administrador", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            oRes = Nothing
        End If
        ' Company id 0 clears the name.
        _EmpresaActivaNombre = cResult
    End Sub

    ''' <summary>
    ''' Nothing changes when the application has no platforms or no user id is set.
    ''' </summary>
    Public Sub M_SetActivePlatform()
        'primero comprobamos si es multi_platform
        If Me.P_App_HasDataBase _
        AndAlso Me.P_App_HasPlatforms _
            AndAlso Me.P_App_UsrCfg.P_UsrId <> 0 Then

            Dim cSql As String

            ' search in user table
            If Me.P_App_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.MSSQL_2005 Then
                cSql = "select syu_apl_id from Sys_User where syu_id = " & Me.P_App_UsrCfg.P_UsrId.ToString()
            Else
                cSql = "select syu_pla_id from Sys_Us where syu_id = " & Me.P_App_UsrCfg.P_UsrId.ToString()
            End If
            'selecciono
            Dim dtSql As DataTable = Me.P_App_Data.M_DBSQLExec(cSql, "TMP_USR", False, False, Nothing)

            ' If the lookup does not return exactly one row, the previous platform id is kept. An
            ' id of 0 then falls back to 1.
            If dtSql.Rows.Count = 1 Then
                _PlataformaActiva = dtSql.Rows(0).Item(0)
            End If

            dtSql = Nothing
            If Me.P_PlataformaActiva = 0 Then
                MessageBox.Show("Debe especificar una plataforma predeterminada en la ficha del usuario", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                _PlataformaActiva = 1
            End If
            SetDatosPlataformaActiva()

        End If

    End Sub

    ''' <summary>
    ''' Acomete las tareas para cargar los datos de la plataforma y del usuario con la plataforma pasada.
    ''' </summary>
    Private Sub SetDatosPlataformaActiva()
        Dim cSql As String
        Dim cResult = String.Empty
        'primero comprobamos si es multi_plataforma o si el usuario tiene acceso
        If Me.P_PlataformaActiva <> 0 Then
            If Me.P_App_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.MSSQL_2005 Then
                cSql = "select apl_abrev from Acc_Platform where apl_id = " & Me.P_PlataformaActiva
            Else
                cSql = "select pla_abrev from Platafor where pla_id = " & Me.P_PlataformaActiva
            End If
            Dim oRes = Me.P_App_Data.M_DBSQLExecReader(cSql, Nothing)
            If oRes.Count = 1 Then
                cResult = CStr(oRes(0)).TrimEnd()
            Else
                MessageBox.Show("Error al cargar la plataforma activa " & Me.P_PlataformaActiva & " pongase en contacto con el administrador", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            oRes = Nothing
        End If
        _PlataformaActivaNombre = cResult
    End Sub


    ''' <summary>
    ''' The platform does not affect colours, so only the name and caption are refreshed.
    ''' </summary>
    Public Sub M_PlatformChanged(ByVal nPlaId As Integer)
        _PlataformaActiva = nPlaId
        SetDatosPlataformaActiva()
        M_SetAppCaption()
    End Sub

    Public Sub M_SetAppCaption()
        Dim cCadena = String.Empty
        If Me.P_App_UsrCfg.P_UsrFullName IsNot Nothing AndAlso _
                Me.P_App_UsrCfg.P_UsrFullName.Length > 0 Then
            ' Example result: "Main [ Usuario: <name> Empresa: <company> ]", each part passed
            ' through _FrameWork.ET_ProperCase.
            cCadena = cCadena & " Usuario: " & _FrameWork.ET_ProperCase(Me.P_App_UsrCfg.P_UsrFullName.TrimEnd())
        End If
        If Me.P_EmpresaActiva <> 0 Then
            cCadena = cCadena & " Empresa: " & _FrameWork.ET_ProperCase(_EmpresaActivaNombre)
        End If
        If Me.P_PlataformaActiva <> 0 Then
            cCadena = cCadena & " Plataf: " & _FrameWork.ET_ProperCase(_PlataformaActivaNombre)
        End If

        ' Me.Text is always rebuilt from _oldCaption, adding user, company or platform text when
        ' present. The version and test-mode texts below are then added to it.
        If Not String.IsNullOrEmpty(cCadena) Then
            Me.Text = _oldCaption.TrimEnd & " [" & cCadena & " ]"
        Else
            Me.Text = _oldCaption
        End If

        If Me.P_App_HasVersion Then

            Me.Text &= " - " & "Versión: " & _FrameWork.ET_ProperCase(_AppVersion)

        End If

        ' The test-mode prefix is added after the version, so it always leads the caption.
        If Me.P_TestMode Then
            Me.Text = "-- MODO PRUEBAS -- " & Me.Text
        End If

    End Sub

    Public Sub M_App_SetColors()
        ' The user's screen colour is the default. A company colour from exactly one row overrides
        ' it.
        Dim nColor As Integer = ColorTranslator.ToWin32(Me.P_App_UsrCfg.P_ColorBCScr)

        Dim cSql As String
        If P_App_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.MSSQL_2005 Then
            cSql = "select acy_color from ACC_COMPANY where acy_id = " & Me.P_EmpresaActiva
        Else
            cSql = "select cia_color from Cia where cia_id = " & Me.P_EmpresaActiva
        End If
        ' The query is built for any company but runs only for a non-zero id.
        If Me.P_EmpresaActiva <> 0 Then
            'obtiene el color de la empresa activa
            Dim dtSql As DataTable = Me.P_App_Data.M_DBSQLExec(cSql, "TMP_COLORES", False, False, Nothing)
            If dtSql.Rows.Count = 1 Then
                nColor = dtSql.Rows(0).Item(0)
            End If
            dtSql = Nothing
        End If

        ' Win32 colour 0 is black, and 0 means "no colour" here. A black company or user colour
        ' therefore leaves every colour unchanged. Win32 values are 0x00BBGGRR, so 255 is pure
        ' red.
        If nColor <> 0 Then
            Me.BackColor = ColorTranslator.FromWin32(nColor)

            ' Only top-level controls are recoloured. The exclusion compares exact types, so
            ' classes derived from ToolStrip or MenuStrip are recoloured.
            For Each c As Control In Me.Controls
                If HasProperty(c, "BackColor") Then
                    'no cambiar el color de las barras de herramientas y de menú.
                    If c.GetType Is GetType(ToolStrip) OrElse c.GetType Is GetType(MenuStrip) Then
                    Else
                        c.BackColor = Me.BackColor
                    End If
                End If
            Next
        End If
    End Sub

#End Region

#Region "Sys Tables Function"

    ''' <summary>
    ''' Almacena los datos de la tabla tab_1
    ''' </summary>
    Public Property dtTab1 As DataTable
        Get
            Return _dtTab1
        End Get
        Set(ByVal value As DataTable)
            _dtTab1 = value
        End Set
    End Property
    Private _dtTab1 As DataTable = Nothing

    ''' <summary>
    ''' Almacena los datos de la tabla tab_2
    ''' </summary>
    Public Property dtTab2 As DataTable
        Get
            Return _dtTab2
        End Get
        Set(ByVal value As DataTable)
            _dtTab2 = value
        End Set
    End Property
    Private _dtTab2 As DataTable = Nothing

    Public Property P_OldTab As Boolean

    Public Property P_Tb2NameField As String
    Public Property P_Tb2CodeField As String
    Public Property P_Tb1OrderField As String

    Public Sub M_CargaTab2()
        'iniciación de los datatable para que no siga cargados con los anteriores datos de TAB_1 y TAB_2
        dtTab1 = Nothing
        ' Both tables are cleared first, so a database without either table set leaves them
        ' Nothing rather than keeping the previous connection's data.
        dtTab2 = Nothing

        ' Length = 1 needs exactly one matching row across all schemas. A table name found in two
        ' schemas matches neither branch. DataTable.Select compares strings without regard to case
        ' by default.
        If P_dtDBTables.Select("Table_Name = 'Sys_Tab1'").Length = 1 Then
            P_OldTab = False
            P_Tb1OrderField = "tb1_order"
            P_Tb2NameField = "tb2_name"
            P_Tb2CodeField = "tb2_code"
            dtTab1 = P_App_Data.M_DBSQLExec("select * from SYS_TAB1", "TMP_TAB1", False, False, Nothing)
            dtTab2 = P_App_Data.M_DBSQLExec("select * from SYS_TAB2", "TMP_TAB2", False, False, Nothing)
        End If

        ' This runs after the Sys_Tab1 branch. When both table sets exist, the older TAB_1/TAB_2
        ' data and field names overwrite the new ones.
        If P_dtDBTables.Select("Table_Name = 'tab_1'").Length = 1 Then
            P_OldTab = True
            P_Tb1OrderField = "tb1_orden"
            P_Tb2NameField = "tb2_texto"
            P_Tb2CodeField = "tb2_codigo"
            dtTab1 = P_App_Data.M_DBSQLExec("select * from TAB_1", "TMP_TAB1", False, False, Nothing)
            dtTab2 = P_App_Data.M_DBSQLExec("select * from TAB_2", "TMP_TAB2", False, False, Nothing)
        End If

        If dtTab1 IsNot Nothing Then
            Try
                ' With duplicate ids no key is set. Rows.Find on this table then throws
                ' MissingPrimaryKeyException.
                dtTab1.PrimaryKey = New DataColumn() {dtTab1.Columns(0)}
            Catch ex As Exception
                MessageBox.Show("Hay lineas duplicadas en " & dtTab1.TableName & ". Pongase en contacto con el administrador", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
        If dtTab2 IsNot Nothing Then
            Try
                ' The key is (tb1 id, code) in columns 1 and 2, the order M_GetSysTab2 passes to
                ' Rows.Find.
                dtTab2.PrimaryKey = New DataColumn() {dtTab2.Columns(1), dtTab2.Columns(2)}
            Catch ex As Exception
                MessageBox.Show("Hay lineas duplicadas en " & dtTab2.TableName & ". Pongase en contacto con el administrador", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    Public Function M_GetSysTab2(Of T)(ByVal nTb1Id As Integer, ByVal nTb2Code As Short, Optional ByVal oField As Object = 3) As T
        Dim oVal As T
        ' Needs M_CargaTab2 to have loaded dtTab2 with its key. A missing row returns the default
        ' value of T.
        Dim oTab2Row As DataRow = dtTab2.Rows.Find(New Object() {nTb1Id, nTb2Code})
        If oTab2Row IsNot Nothing Then
            ' An Integer or Short oField selects a column by index; the default 3 is the fourth
            ' column. Any other value selects a column by name.
            If oField.GetType Is GetType(Integer) OrElse oField.GetType Is GetType(Short) Then
                oVal = oTab2Row(CInt(oField))
            Else
                oVal = oTab2Row(CStr(oField))
            End If
        End If
        Return oVal
    End Function

    Public Function M_GetSysTab2(ByVal nTb1Id As Integer, Optional ByVal cOrder As String = "", Optional ByVal cFilter As String = "") As DataTable
        If String.IsNullOrEmpty(cOrder) Then
            cOrder = M_GetTab1FieldOrder(nTb1Id)
        End If
        ' Code 0 rows are excluded only when a filter is given. Example: nTb1Id 7 with cFilter "x
        ' > 1" gives "tb2_tb1_id = 7 and tb2_code <> 0 and (x > 1)".
        cFilter = "tb2_tb1_id = " & nTb1Id.ToString & IIf(Not String.IsNullOrEmpty(cFilter), " and " & P_Tb2CodeField & " <> 0 and (" & cFilter & ")", String.Empty).ToString
        Return New DataView(dtTab2, cFilter, cOrder, System.Data.DataViewRowState.CurrentRows).ToTable
    End Function

    Public Function M_GetTab1FieldOrder(ByVal tb1_id As Integer) As String
        Dim cFilter As String = String.Empty
        Dim oTab1Row As DataRow = dtTab1.Rows.Find(tb1_id)
        If oTab1Row IsNot Nothing Then
            ' An order value of 2 sorts by the name field; any other value sorts by code. An
            ' unknown id shows message 56 and returns an empty order.
            cFilter = IIf(CInt(oTab1Row(P_Tb1OrderField)) = 2, P_Tb2NameField, P_Tb2CodeField).ToString
        Else
            QuaneDexMsg.M_WinFormsMsg(56, tb1_id.ToString, "")
        End If
        Return cFilter
    End Function

    ''' <summary>
    ''' Indica si la tabla indicada está registrada en la base de datos activa.
    ''' </summary>
    Public Function M_IsTableRegistered(ByVal TableName As String) As Boolean
        If P_dtDBTables IsNot Nothing Then
            ' Any number of matches counts as registered, unlike the exactly-one test in
            ' M_CargaTab2. Before the first connection this returns False.
            Return P_dtDBTables.Select("Table_Name = '" & TableName & "'").Length > 0
        End If
        Return False
    End Function

#End Region

#Region "Multilanguage"

    <System.ComponentModel.Description("Indica que si la aplicación será multiidioma. Si es asi, deberá haber base de datos y la tabla Sys_Language con los textos."), _
    System.ComponentModel.Category("ET")> _
    Public Property P_Multilanguage() As Boolean

    <System.ComponentModel.Description("Indica que si la aplicación será multiidioma. Si es asi, deberá haber base de datos y la tabla Sys_Language con los textos."), _
    System.ComponentModel.Category("ET")> _
    Public Property P_ETLanguage() As ETLanguages

    ''' <summary>
    ''' Devuelve el texto traducido al idioma seleccionado
    ''' </summary>
    ''' <param name="_syl_id">Id de traducción</param>
    ''' <returns> Texto traducido a la cultura activa</returns>
    Public Function M_GetLanguage(ByVal _syl_id As Integer) As String
        If Me.P_ETLanguage IsNot Nothing Then
            Return Me.P_ETLanguage.M_GetTexto(_syl_id, "")
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Devuelve el Id de idioma activo
    ''' </summary>
    Public ReadOnly Property P_CurrentLanguageId As Byte
        Get
            If Me.P_ETLanguage IsNot Nothing Then
                Return Me.P_ETLanguage.P_Idioma
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Devuelve el texto del idioma activo
    ''' </summary>
    Public ReadOnly Property P_CurrentLanguage As String
        Get
            If Me.P_ETLanguage IsNot Nothing Then
                Return Me.P_ETLanguage.M_GetIdioma(0)
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Idioma activo
    ''' </summary>
    '''<param name="oMenu">Menu principal</param>
    '''<param name="oToolBar">Toolbar principal</param>
    Public Sub M_SetLanguage(ByRef oMenu As MenuStrip, ByRef oToolBar As ToolStrip)
        Dim oSecurityRule As ET_Security.ET_Security.SecurityRule

        ' Menus are translated only for language ids above 1. P_ETLanguage must already be loaded
        ' whenever P_Multilanguage is set.
        If Me.P_Multilanguage AndAlso Me.P_ETLanguage.P_Idioma > 1 Then
            'Recorremos en menu
            If oMenu IsNot Nothing Then
                ' Every top-level item must be a ToolStripMenuItem, because each item is cast to
                ' the loop variable's type. Submenus skip other item types.
                For Each oMenuItem As ToolStripMenuItem In oMenu.Items
                    oSecurityRule = Me.P_App_Security.M_GetRule(oMenuItem.Tag)
                    ' Rules are looked up by the item's Tag. An syl_id of 0 keeps the designer
                    ' text.
                    If oSecurityRule IsNot Nothing AndAlso oSecurityRule.syl_id <> 0 Then
                        oMenuItem.Text = Me.P_ETLanguage.M_GetTexto(oSecurityRule.syl_id, "")
                    End If
                    SetLanguageSubmenu(oMenuItem)
                Next
            End If

            If oToolBar IsNot Nothing Then
                For Each oToolBarButton As Control In oToolBar.Controls
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Metodo recursivo para los submenus
    ''' </summary>
    ''' <param name="oMenuItem">SubMenu</param>
    Public Sub SetLanguageSubmenu(ByRef oMenuItem As ToolStripMenuItem)
        Dim oSecurityRule As ET_Security.ET_Security.SecurityRule
        With oMenuItem
            If .HasDropDownItems Then
                For i As Integer = 0 To .DropDownItems.Count - 1
                    If .DropDownItems(i).GetType Is GetType(ToolStripMenuItem) Then
                        Dim oSubMenuItem As ToolStripMenuItem = CType(.DropDownItems(i), ToolStripMenuItem)
                        oSecurityRule = Me.P_App_Security.M_GetRule(oSubMenuItem.Tag)
                        If oSecurityRule IsNot Nothing AndAlso oSecurityRule.syl_id <> 0 Then
                            oSubMenuItem.Text = Me.P_ETLanguage.M_GetTexto(oSecurityRule.syl_id, "")
                        End If
                        SetLanguageSubmenu(oSubMenuItem)
                    End If
                Next
            End If
        End With
    End Sub
#End Region

#Region "Ajustes y Versiones"

    Private Const K_UPDATE_VERSION_BBDD_OLD As String = "UPDATE contador SET rca_Version = @parVersionEjecutable"
    Private Const K_UPDATE_VERSION_BBDD_NEW As String = "UPDATE sys_version SET app_Version = @parVersionEjecutable"

    Private Sub M_App_LoadParams()

        Dim lNParam As Boolean = False

        Dim sParams = System.Environment.GetCommandLineArgs()

        Dim lTmp As Boolean = True
        For Each sParam As String In sParams
            ' The first element of GetCommandLineArgs is the program path, so it is skipped. Flags
            ' are matched without regard to case, so "n" works like "N".
            If lTmp Then
                lTmp = False
            Else
                sParam = sParam.ToUpper()

                If sParam = "N" Then
                    lNParam = True
                ElseIf sParam = "D" Then 'Con la opción 'D' la aplicación se inicia en modo pruebas
                    Try
                        Me.P_TestMode = True


                        MessageBox.Show("Atención!!!" & Environment.NewLine & Environment.NewLine &
                            "Se está ejecutando en MODO PRUEBAS.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        ' Test-mode colours are set before the database connects. M_App_SetColors
                        ' later repaints the non-toolbar controls with a non-zero company or user
                        ' colour, replacing LightGoldenrodYellow. ToolStrip and MenuStrip keep
                        ' Gold because that method skips them.
                        For Each c As Control In Me.Controls
                            If HasProperty(c, "BackColor") Then
                                If c.GetType Is GetType(ToolStrip) OrElse c.GetType Is GetType(MenuStrip) Then
                                    c.BackColor = Color.Gold
                                Else
                                    c.BackColor = Color.LightGoldenrodYellow
                                End If
                            End If
                        Next
                    Catch ex As Exception
                        MessageBox.Show("Se produjo un error al iniciar el MODO PRUEBAS, por lo que no se puede continuar.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.M_App_Close()
                    End Try
                ElseIf sParam = "SV" Then
                    'esta opción indica si se muestra la versión o no,
                    'si entra sv no ponemos la version
                    Me.P_App_HasVersion = False
                End If
            End If
        Next

        'Si la aplicación se inicia con un acceso directo mal configurado puede dar errores.
        'Si en las propiedades del formulario ponemos App_HasBlockParam a True y no se recibe el parámetro 'N',
        'no se permite el acceso a la aplicación y se muestra un aviso.
        If Me._App_HasBlockParam Then
            ' M_App_Close does not stop this method; Load stops once the form is disposed. It also
            ' leaves the form open while any MDI child exists.
            If Not lNParam Then
                MsgBox("La aplicación no se está iniciando correctamente." & Environment.NewLine & Environment.NewLine &
                       "Por favor, revise si está bien configurada.", MsgBoxStyle.Critical, Me.Text)
                Me.M_App_Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Carga de versiones del programa
    ''' </summary>
    Private Sub M_App_LoadVersion()
        Dim cVersionSql As String

        If Me.DesignMode Then
            _isDebugCompilation = True
            _AppVersion = String.Empty
            cVersionSql = String.Empty
            Exit Sub
        End If
        'Vemos si la compilación es de desarrollo.
        Dim objs() As Object = System.Reflection.Assembly.GetEntryAssembly().GetCustomAttributes(GetType(System.Diagnostics.DebuggableAttribute), False)
        ' A build counts as debug when the entry assembly has JIT tracking enabled.
        If objs.Length > 0 AndAlso DirectCast(objs(0), System.Diagnostics.DebuggableAttribute).IsJITTrackingEnabled Then
            _isDebugCompilation = True
        End If

        Try
            If Me.P_App_HasVersion Then

                'En algunas máquinas no se puede acceder a la versión del ensamblado,
                'por eso se usa la fecha de modificación del ejecutable.
                _AppVersion = File.GetLastWriteTime(System.Reflection.Assembly.GetEntryAssembly.Location).ToString("yyyyMMddHHmmss")

                cVersionSql = _FrameWork.M_GetVersionBBDD(Me.P_App_Data)

                ' The version is the executable's last write time as 14 digits, year first down to
                ' seconds. Numeric order is therefore time order, and the value fits in CLng. The
                ' database is written only when its value is empty or older, so it never goes
                ' backwards.
                If String.IsNullOrEmpty(cVersionSql) OrElse CLng(cVersionSql) < CLng(_AppVersion) Then

                    Dim oParam1 As SqlParameter

                    oParam1 = New SqlParameter("@parVersionEjecutable", _AppVersion)
                    ' A database type of 1 writes the contador table; every other type writes
                    ' sys_version.
                    Me.P_App_Data.M_DBSQLWrite(If(Me.P_App_DataBaseType = 1, K_UPDATE_VERSION_BBDD_OLD, K_UPDATE_VERSION_BBDD_NEW), {oParam1})

                    cVersionSql = _AppVersion

                End If

            End If
        Catch ex As Exception

            ' Any failure clears the version: no database object, a non-numeric stored value, or a
            ' failed write. The caption then shows an empty version.
            _AppVersion = String.Empty
            cVersionSql = String.Empty

        End Try

    End Sub

#End Region

End Class
