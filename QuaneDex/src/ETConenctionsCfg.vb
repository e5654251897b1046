''' <summary>
''' Keeps a table of named database connection settings, loads it from and saves it to one
''' configuration file as Base64-encoded XML, and looks entries up by name or id. CargaFichero
''' clears the table, reads and decodes the file through ReadFileEncoded, then fills the table
''' through CargaXml. SaveFile serialises the table with its schema and writes it back through
''' WriteFileEncoded. Read, parse and write errors are caught and stored as text in
''' P_ErrorDescription, which each load resets. Lookups copy one matching row into a ConenctionsCfg
''' object.
''' </summary>
Public Class ETConenctionsCfg
    ''' <summary>
    ''' File name appended to whatever folder is given to CargaFichero or SaveFile.
    ''' </summary>
    Private Const FileConfig As String = "windowmast.csf"
    Public Property dtGrdConexiones As DataTable
    Public Property P_ErrorDescription As String

#Region "Constructor"
    Public Sub New()
        dtGrdConexiones = New DataTable("TMP_CONEXIONES")
        With dtGrdConexiones
            .Columns.Add("id", GetType(Integer))
            .Columns.Add("Name", GetType(String)).DefaultValue = String.Empty
            .Columns.Add("Server", GetType(String)).DefaultValue = String.Empty
            .Columns.Add("Catalog", GetType(String)).DefaultValue = String.Empty
            .Columns.Add("IntegratedSecurity", GetType(Boolean)).DefaultValue = False
            .Columns.Add("User", GetType(String)).DefaultValue = String.Empty
            .Columns.Add("Password", GetType(String)).DefaultValue = String.Empty
            .Columns.Add("Odbc", GetType(String)).DefaultValue = String.Empty
            ' Ids must be unique, so a file that already holds id 0 makes the blank row added by
            ' lAddEmpty break this key.
            .PrimaryKey = New DataColumn() {.Columns(0)}
        End With
    End Sub
#End Region

#Region "File operations"
    Public Sub CargaFichero(Optional ByVal lAddEmpty As Boolean = False)
        ' Defaults to the folder holding the running assembly.
        Dim cRuta As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        CargaFichero(cRuta, lAddEmpty)
    End Sub

    Public Sub CargaFichero(ByVal Ruta As String, Optional ByVal lAddEmpty As Boolean = False)
        Dim cFichero As String, cContenido As String
        Dim oDr As DataRow

        P_ErrorDescription = String.Empty
        ' Cleared first so a reload replaces rows instead of merging, and a missing or unreadable
        ' file leaves the table empty.
        dtGrdConexiones.Rows.Clear()

        ' Example: "C:\cfg" becomes "C:\cfg\windowmast.csf".
        If Not Ruta.EndsWith("\") Then Ruta += "\"
        cFichero = Ruta & FileConfig

        If System.IO.File.Exists(cFichero) Then
            cContenido = ReadFileEncoded(cFichero)
            ' VB compares Nothing as an empty string here, so both a failed read and an empty file
            ' skip loading.
            If cContenido <> Nothing Then
                Me.CargaXml(cContenido)
                ' Optionally appends one blank entry with id 0 after the loaded rows.
                If lAddEmpty Then
                    oDr = dtGrdConexiones.NewRow
                    oDr(0) = 0
                    oDr("Name") = String.Empty
                    oDr("Server") = String.Empty
                    oDr("Catalog") = String.Empty
                    oDr("IntegratedSecurity") = False
                    oDr("User") = String.Empty
                    oDr("Password") = String.Empty
                    oDr("Odbc") = String.Empty
                    dtGrdConexiones.Rows.Add(oDr)
                End If
            End If
        Else
            P_ErrorDescription = "No se encontró el fichero de configuración en " & Ruta
        End If
    End Sub

    Private Sub CargaXml(ByVal cXml As String)
        Dim sr As New System.IO.StringReader(cXml)
        Try
            ' Rows are read into the columns already defined by the constructor.
            dtGrdConexiones.ReadXml(sr)
        Catch ex As Exception
            P_ErrorDescription = ex.ToString
        End Try
    End Sub

    Private Function ReadFileEncoded(ByVal Fichero As String) As String
        Dim oStream As System.IO.StreamReader
        Dim cData As String
        Dim byteArray As Byte()
        Try
            ' The whole file is read as text, Base64-decoded, then turned back into a string with
            ' ASCII; invalid Base64 is caught and yields Nothing.
            oStream = New System.IO.StreamReader(Fichero)
            cData = oStream.ReadToEnd
            oStream.Close()

            byteArray = Convert.FromBase64String(cData)
            Return System.Text.Encoding.ASCII.GetString(byteArray)
        Catch ex As Exception
            ReadFileEncoded = Nothing
            P_ErrorDescription = ex.ToString
        End Try
    End Function

    Private Function WriteFileEncoded(ByVal Fichero As String, ByVal Contenido As String) As Boolean
        Dim byteArray As Byte()
        Dim DestFile As String
        Dim oStream As System.IO.StreamWriter

        Try
            ' An existing file is removed before it is rewritten.
            If System.IO.File.Exists(Fichero) Then System.IO.File.Delete(Fichero)

            byteArray = System.Text.Encoding.ASCII.GetBytes(Contenido)
            Contenido = Convert.ToBase64String(byteArray)
            oStream = New System.IO.StreamWriter(Fichero, False)
            oStream.Write(Contenido)
            oStream.Close()
            WriteFileEncoded = True
        Catch ex As Exception
            WriteFileEncoded = False
            P_ErrorDescription = ex.ToString
        End Try

        ' After a successful write, a copy with the same file name goes to the current working
        ' folder, resolved through the relative name.
        If WriteFileEncoded Then
            DestFile = System.IO.Path.GetFileName(Fichero)
            ' Nothing is copied when the working folder already is the target folder.
            If String.Equals(System.IO.Path.GetFullPath(DestFile), System.IO.Path.GetFullPath(Fichero), StringComparison.OrdinalIgnoreCase) Then Exit Function
            Try
                ' When the working folder is the file's own folder the copy would delete the file.
                If System.IO.Path.GetFullPath(DestFile) <> System.IO.Path.GetFullPath(Fichero) Then
                    If System.IO.File.Exists(DestFile) Then System.IO.File.Delete(DestFile)
                    System.IO.File.Copy(Fichero, DestFile)
                End If
            Catch ex As Exception
            End Try
        End If
    End Function

    Public Function SaveFile(ByVal Ruta As String) As Boolean
        Dim cXml As String

        If Not Ruta.EndsWith("\") Then Ruta += "\"
        Ruta += FileConfig

        Using ostr As IO.MemoryStream = New IO.MemoryStream()
            ' The schema is written with the rows, and the result is decoded from UTF-8 into the
            ' string that gets encoded.
            Me.dtGrdConexiones.WriteXml(ostr, System.Data.XmlWriteMode.WriteSchema)
            cXml = System.Text.Encoding.UTF8.GetString(ostr.ToArray())
        End Using

        Return WriteFileEncoded(Ruta, cXml)
    End Function
#End Region

#Region "Get Connections"
    Public Function GetByName(ByVal Name As String) As ConenctionsCfg
        Dim DrSel() As DataRow

        If dtGrdConexiones IsNot Nothing Then
            ' Apostrophes are doubled for the filter syntax, so O'Brien becomes 'O''Brien'; only a
            ' single match returns a result, and zero or duplicate names give Nothing.
            DrSel = dtGrdConexiones.Select("Name = '" & Replace(Name, "'", "''") & "'")
            If DrSel.Length = 1 Then
                Return Datarow2ConenctionsCfg(DrSel(0))
            Else
                Return Nothing
            End If
        Else
            P_ErrorDescription = "Grid not initialized"
            Return Nothing
        End If
    End Function

    Public Function GetById(ByVal Id As Integer) As ConenctionsCfg
        Dim DrSel() As DataRow

        If dtGrdConexiones IsNot Nothing Then
            ' Zero or several matching ids give Nothing.
            DrSel = dtGrdConexiones.Select("id = '" & Id.ToString & "'")
            If DrSel.Length = 1 Then
                Return Datarow2ConenctionsCfg(DrSel(0))
            Else
                Return Nothing
            End If
        Else
            P_ErrorDescription = "Grid not initialized"
            Return Nothing
        End If
    End Function

    Private Function Datarow2ConenctionsCfg(ByRef oRow As DataRow) As ConenctionsCfg
        Dim oCfg As New ConenctionsCfg

        ' Text fields lose trailing spaces; the id is read from the first column.
        oCfg.id = CInt(oRow(0))
        oCfg.Name = CStr(oRow("Name")).TrimEnd
        oCfg.Server = CStr(oRow("Server")).TrimEnd
        oCfg.Catalog = CStr(oRow("Catalog")).TrimEnd
        oCfg.IntegratedSecurity = CBool(oRow("IntegratedSecurity"))
        oCfg.User = CStr(oRow("User")).TrimEnd
        oCfg.Password = CStr(oRow("Password")).TrimEnd
        oCfg.Odbc = CStr(oRow("Odbc")).TrimEnd

        Return oCfg
    End Function

    ''' <summary>
    ''' Plain copy of one row's values, detached from the table.
    ''' </summary>
    Public Class ConenctionsCfg
        Public Property id As Integer
        Public Property Name As String
        Public Property Server As String
        Public Property Catalog As String
        Public Property IntegratedSecurity As Boolean
        Public Property User As String
        Public Property Password As String
        Public Property Odbc As String
    End Class
#End Region

End Class
