Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Text

Namespace Facturas

    ''' <summary>
    ''' Estado con que la importación deja cada registro antes de guardarlo: sin duplicado en la
    ''' base de datos se da de alta (10), con uno se modifica (11).
    ''' </summary>
    Public Class FacturaImportacion
        Public Enum Statuses As Byte
            NotFound = 10
            Found = 11
        End Enum
    End Class

    ''' <summary>
    ''' Base de los registros de las tablas Inv_*. Cada propiedad con el nombre de una columna es esa
    ''' columna. Con una fila (pantallas de CyriNex) las propiedades se leen de ella y los cálculos se
    ''' escriben en ella; sin fila (envíos e importaciones de CyriNexClass) se cargan con M_Load.
    ''' El estado de comunicación es el del último parte de Inv_Comm (ifm_001001, Sys_Tab2 1001):
    ''' 9 no enviar, 10 pendiente de alta, 11 de modificación, 12 de baja; la respuesta de la AEAT
    ''' (ifm_01001r) es 1 correcto, 2 aceptado con errores, 3 incorrecto.
    ''' </summary>
    Public MustInherit Class InvRegistro

        Public Const valNoEnviar As Byte = 9
        Public Const valPendienteAlta As Byte = 10
        Public Const valPendienteModif As Byte = 11
        Public Const valPendienteBaja As Byte = 12
        Public Const valRespIncorrecto As Byte = 3

        Public Event E_Refresh(ByRef oRow As DataRow)

        Public Shared oFacturaIncid As FacturaIncid

        Private _oData As BrisaNex.BrisaNex

        Public Property P_Data As BrisaNex.BrisaNex
            Get
                Return _oData
            End Get
            Set(value As BrisaNex.BrisaNex)
                _oData = value
                M_DataAsignada()
            End Set
        End Property

        Protected P_Row As DataRow

        ''' <summary>
        ''' Para las clases cuyas cabeceras de factura buscan con su P_Data compartido.
        ''' </summary>
        Protected Overridable Sub M_DataAsignada()
        End Sub

        Public Property P_IfmId As Integer
        Public Property P_StatusComm As Byte
        Public Property P_Incidencias As String = String.Empty
        Public Property P_ClaveImp As Integer

        Public Property aeatErrorCodigo As String
        Public Property aeatErrorDescripcion As String
        Public Property aeatFechaPresentacion As Date
        Public Property aeatFechaUltimaModificacion As Date
        Public Property aeatEstado As String
        Public Property aeatCSV As String

        Protected MustOverride ReadOnly Property P_Tabla As String
        Protected MustOverride ReadOnly Property P_Prefijo As String

        ''' <summary>
        ''' Propiedades con el prefijo de la tabla que no son columnas suyas.
        ''' </summary>
        Protected Overridable ReadOnly Property P_NoColumnas As String()
            Get
                Return {}
            End Get
        End Property

        Protected Const sqlComm As String = "select * from Inv_Comm where ifm_ifx_id = @loid order by ifm_dat_cr, ifm_id"

        Public Sub New()
        End Sub

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            P_Data = oData
        End Sub

        ''' <summary>
        ''' Envuelve la fila de la pantalla y carga en P_Data las tablas hijas que la pantalla lee.
        ''' Un registro nuevo nace con su parte de alta, pendiente de enviar, y así la pantalla lo
        ''' deja editar.
        ''' </summary>
        Public Sub New(ByRef oData As BrisaNex.BrisaNex, ByVal oRow As DataRow)
            P_Data = oData
            P_Row = oRow
            M_LeeRow(oRow)
            M_CreaTablasHijas()
            If M_EsNuevo() AndAlso Me.GetType.GetProperty(P_Prefijo & "pencom") IsNot Nothing Then M_NuevoParte(valPendienteAlta, True)
            M_CargaHijos()
            M_CargaComm()
            M_Calcula()
            M_EscribeRow()
        End Sub

#Region " Columnas "

        Protected ReadOnly Property P_Clave As String
            Get
                Return P_Prefijo & "id"
            End Get
        End Property

        Public ReadOnly Property P_Id As Integer
            Get
                Return CInt(M_GetValor(P_Clave))
            End Get
        End Property

        Protected Function M_GetValor(ByVal cColumna As String) As Object
            Dim oProp = Me.GetType.GetProperty(cColumna)
            Return If(oProp Is Nothing, Nothing, oProp.GetValue(Me, Nothing))
        End Function

        Protected Sub M_SetValor(ByVal cColumna As String, ByVal oValor As Object)
            Dim oProp = Me.GetType.GetProperty(cColumna)
            If oProp IsNot Nothing Then oProp.SetValue(Me, CTypeDynamic(oValor, oProp.PropertyType), Nothing)
        End Sub

        ''' <summary>
        ''' Columnas del registro: las propiedades que se pueden escribir con el prefijo de su tabla.
        ''' </summary>
        Protected Function M_Columnas() As List(Of Reflection.PropertyInfo)
            Return Me.GetType.GetProperties.Where(Function(p) p.CanWrite AndAlso p.Name.StartsWith(P_Prefijo, StringComparison.Ordinal) AndAlso Not P_NoColumnas.Contains(p.Name)).ToList
        End Function

        Protected Sub M_LeeRow(ByVal oRow As DataRow)
            For Each oCol As DataColumn In oRow.Table.Columns
                Dim oProp = Me.GetType.GetProperty(oCol.ColumnName)
                If oProp IsNot Nothing AndAlso oProp.CanWrite AndAlso Not IsDBNull(oRow(oCol)) Then
                    oProp.SetValue(Me, CTypeDynamic(oRow(oCol), oProp.PropertyType), Nothing)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Lleva a la fila los valores que han cambiado y la marca como modificada.
        ''' </summary>
        Protected Sub M_EscribeRow()
            If P_Row Is Nothing Then Return
            Dim lCambio As Boolean
            For Each oCol As DataColumn In P_Row.Table.Columns
                Dim oProp = Me.GetType.GetProperty(oCol.ColumnName)
                If oProp Is Nothing OrElse Not oProp.CanWrite OrElse oCol.ReadOnly Then Continue For
                Dim oValor = oProp.GetValue(Me, Nothing)
                If oValor Is Nothing Then Continue For
                ' Las marcas van como 1/0: en Visual Basic True vale -1.
                If TypeOf oValor Is Boolean AndAlso oCol.DataType IsNot GetType(Boolean) Then oValor = If(CBool(oValor), 1, 0)
                oValor = CTypeDynamic(oValor, oCol.DataType)
                If Not oValor.Equals(P_Row(oCol)) Then
                    P_Row(oCol) = oValor
                    lCambio = True
                End If
            Next
            If lCambio AndAlso P_Row.Table.Columns.Contains(BrisaNex.BrisaNex.strFldUpdated) AndAlso Not M_EsNuevo() Then
                P_Row(BrisaNex.BrisaNex.strFldUpdated) = True
            End If
        End Sub

        Protected Function M_EsNuevo() As Boolean
            Return P_Row IsNot Nothing AndAlso P_Row.Table.Columns.Contains(BrisaNex.BrisaNex.strFldNew) AndAlso P_Row(BrisaNex.BrisaNex.strFldNew).Equals(True)
        End Function

        ''' <summary>
        ''' Fila de la pantalla marcada para borrar (las listas de hijos la conservan, porque la
        ''' pantalla busca en ellas cada fila de su tabla).
        ''' </summary>
        Public ReadOnly Property P_Borrada As Boolean
            Get
                Return P_Row IsNot Nothing AndAlso M_Borrada(P_Row)
            End Get
        End Property

        Protected Shared Function M_Borrada(ByVal oRow As DataRow) As Boolean
            Return oRow.Table.Columns.Contains(BrisaNex.BrisaNex.strFldDeleted) AndAlso oRow(BrisaNex.BrisaNex.strFldDeleted).Equals(True)
        End Function

#End Region

#Region " Carga "

        ''' <summary>
        ''' Lee el registro por su id, sus tablas hijas y su último parte de comunicación.
        ''' </summary>
        Public Overridable Sub M_Load()
            Dim oTb = M_Consulta("select * from " & P_Tabla & " where " & P_Clave & " = @loid", P_Id)
            If oTb IsNot Nothing AndAlso oTb.Rows.Count > 0 Then M_LeeRow(oTb.Rows(0))
            M_CargaHijos()
            M_CargaComm()
        End Sub

        Protected Function M_Consulta(ByVal cSql As String, ByVal nId As Integer) As DataTable
            Return P_Data.M_DBSQLExec(cSql, "TMP_" & P_Tabla.ToUpper, False, False, {New SqlParameter("loid", nId)})
        End Function

        ''' <summary>
        ''' Filas hijas de una tabla: de P_Data cuando el registro es el de una pantalla (también las
        ''' marcadas para borrar), de la base de datos si no. Cada fila se envuelve en un objeto de la
        ''' clase hija.
        ''' </summary>
        Protected Function M_CargaLista(Of T As {InvRegistro, New})(ByVal cTabla As String, ByVal cClaveExt As String) As List(Of T)
            Dim oLista As New List(Of T)
            Dim aRows As IEnumerable(Of DataRow)
            If P_Row IsNot Nothing Then
                If P_Data.Tables.IndexOf(cTabla) < 0 Then Return oLista
                aRows = P_Data.Tables(cTabla).Rows.Cast(Of DataRow)
            Else
                Dim oTb = M_Consulta("select * from " & cTabla & " where " & cClaveExt & " = @loid", P_Id)
                If oTb Is Nothing Then Return oLista
                aRows = oTb.Rows.Cast(Of DataRow)
            End If
            For Each oRow In aRows
                Dim oHijo As New T With {.P_Data = P_Data}
                oHijo.P_Row = If(P_Row IsNot Nothing, oRow, Nothing)
                oHijo.M_LeeRow(oRow)
                oLista.Add(oHijo)
            Next
            Return oLista
        End Function

        ''' <summary>
        ''' Los hijos de una lista que no están marcados para borrar.
        ''' </summary>
        Protected Shared Function M_Vivas(Of T As InvRegistro)(ByVal oLista As List(Of T)) As List(Of T)
            Return If(oLista Is Nothing, New List(Of T), oLista.Where(Function(h) Not h.P_Borrada).ToList)
        End Function

        ''' <summary>
        ''' Tablas hijas que la pantalla enlaza; en esta clase, los partes de comunicación.
        ''' </summary>
        Protected Overridable Sub M_CreaTablasHijas()
            P_Data.M_DBCreate("Inv_Comm", "ifm_ifx_id", P_Id)
        End Sub

        Protected Overridable Sub M_CargaHijos()
        End Sub

        ''' <summary>
        ''' Partes de comunicación del registro, del más antiguo al último.
        ''' </summary>
        Protected Function M_Partes() As List(Of DataRow)
            If P_Row IsNot Nothing Then
                If P_Data.Tables.IndexOf("Inv_Comm") < 0 Then Return New List(Of DataRow)
                Return P_Data.Tables("Inv_Comm").Rows.Cast(Of DataRow).Where(Function(r) Not M_Borrada(r) AndAlso CInt(r("ifm_ifx_id")) = P_Id).
                    OrderBy(Function(r) CDate(r("ifm_dat_cr"))).ThenBy(Function(r) CInt(r("ifm_id"))).ToList
            End If
            Dim oTb = M_Consulta(sqlComm, P_Id)
            Return If(oTb Is Nothing, New List(Of DataRow), oTb.Rows.Cast(Of DataRow).ToList)
        End Function

        Protected Sub M_CargaComm()
            Dim oUltimo = M_Partes.LastOrDefault
            If oUltimo IsNot Nothing Then
                P_IfmId = CInt(oUltimo("ifm_id"))
                P_StatusComm = CByte(oUltimo("ifm_001001"))
            End If
        End Sub

#End Region

#Region " Cálculo y refresco "

        ''' <summary>
        ''' Recalcula lo que depende de los datos: incidencias y marca de errores de formato.
        ''' </summary>
        Protected Friend Overridable Sub M_Calcula()
            P_Incidencias = M_GetIncidencias()
            M_SetValor(P_Prefijo & "errfor", Not String.IsNullOrEmpty(P_Incidencias))
        End Sub

        ''' <summary>
        ''' Textos, uno por línea, de lo que impide enviar el registro.
        ''' </summary>
        Protected Overridable Function M_GetIncidencias() As String
            Return String.Empty
        End Function

        Protected Shared Sub M_Incidencia(ByRef oSb As StringBuilder, ByVal lHay As Boolean, ByVal cTexto As String)
            If lHay Then oSb.AppendLine(cTexto)
        End Sub

        Public Sub M_RefreshControls()
            M_RefreshControls(False)
        End Sub

        ''' <summary>
        ''' Vuelve a leer la fila de la pantalla, recalcula y avisa a la pantalla con E_Refresh.
        ''' </summary>
        Public Overridable Sub M_RefreshControls(ByVal lCalculaTotales As Boolean)
            If P_Row IsNot Nothing Then
                M_LeeRow(P_Row)
                M_CargaHijos()
                M_CargaComm()
            End If
            If lCalculaTotales Then M_CalculaTotal()
            M_Calcula()
            M_EscribeRow()
            RaiseEvent E_Refresh(P_Row)
        End Sub

        Public Overridable Sub M_CalculaTotal()
        End Sub

#End Region

#Region " Guardar "

        ''' <summary>
        ''' Prepara el registro de la pantalla para que ET_F_Edit lo guarde. Devuelve el texto que
        ''' impide guardar, o vacío.
        ''' </summary>
        Public Function M_Save() As String
            If P_Row IsNot Nothing Then
                M_LeeRow(P_Row)
                M_CargaHijos()
            End If
            Dim cBloqueo As String = M_CompruebaGuardar()
            If Not String.IsNullOrEmpty(cBloqueo) Then Return cBloqueo
            M_CalculaTotal()
            M_Calcula()
            M_EscribeRow()
            Return String.Empty
        End Function

        ''' <summary>
        ''' Lo que impide guardar (por ejemplo un registro repetido); vacío si se puede.
        ''' </summary>
        Protected Overridable Function M_CompruebaGuardar() As String
            Return String.Empty
        End Function

        ''' <summary>
        ''' Cuenta los registros de la tabla, distintos de este, que cumplen la condición.
        ''' </summary>
        Protected Function M_CuentaOtros(ByVal cWhere As String, ByVal aParams() As SqlParameter) As Integer
            Dim oParams As New List(Of SqlParameter)(aParams)
            oParams.Add(New SqlParameter("loid", P_Id))
            Dim oRes = P_Data.M_DBSQLExecReader("select count(*) from " & P_Tabla & " where " & P_Clave & " <> @loid and " & cWhere, oParams.ToArray)
            Return If(oRes Is Nothing OrElse oRes.Count = 0, 0, CInt(oRes(0)))
        End Function

#End Region

#Region " Partes de comunicación "

        ''' <summary>
        ''' Añade un parte a Inv_Comm en P_Data (lo guarda ET_F_Edit con el registro).
        ''' </summary>
        Private Sub M_NuevoParte(ByVal nEstado As Byte, ByVal lPendiente As Boolean)
            Dim oRow As DataRow = P_Data.M_DBAppend("Inv_Comm", True)
            oRow("ifm_ifx_id") = P_Id
            oRow("ifm_001001") = nEstado
            oRow("ifm_dat_cr") = Date.Now
            P_IfmId = CInt(oRow("ifm_id"))
            P_StatusComm = nEstado
            M_SetValor(P_Prefijo & "pencom", lPendiente)
        End Sub

        Private Function M_PendienteSinEnviar() As Boolean
            Dim oUltimo = M_Partes.LastOrDefault
            Return oUltimo IsNot Nothing AndAlso CInt(oUltimo("ifm_scm_id")) = 0 AndAlso CByte(oUltimo("ifm_001001")) >= valPendienteAlta
        End Function

        ''' <summary>
        ''' True si la AEAT tiene el registro: la última respuesta aceptada es de un alta o
        ''' modificación.
        ''' </summary>
        Private Function M_Aceptado() As Boolean
            Dim oUltimo = M_Partes.LastOrDefault(Function(r) CInt(r("ifm_scm_id")) > 0 AndAlso (CByte(r("ifm_01001r")) = 1 OrElse CByte(r("ifm_01001r")) = 2))
            Return oUltimo IsNot Nothing AndAlso (CByte(oUltimo("ifm_001001")) = valPendienteAlta OrElse CByte(oUltimo("ifm_001001")) = valPendienteModif)
        End Function

        Private Function M_Parte(ByVal nEstado As Byte, ByVal lPendiente As Boolean) As Boolean
            M_NuevoParte(nEstado, lPendiente)
            M_EscribeRow()
            RaiseEvent E_Refresh(P_Row)
            Return True
        End Function

        ''' <summary>
        ''' Parte de envío: alta, o modificación si la AEAT ya tiene el registro. False si ya hay un
        ''' parte pendiente.
        ''' </summary>
        Public Function M_NuevoParteModificacion() As Boolean
            If M_PendienteSinEnviar() Then Return False
            Return M_Parte(If(M_Aceptado(), valPendienteModif, valPendienteAlta), True)
        End Function

        ''' <summary>
        ''' Parte de baja. False si la AEAT no tiene aceptado el registro o hay otro parte pendiente.
        ''' </summary>
        Public Function M_NuevoParteBaja() As Boolean
            If M_PendienteSinEnviar() OrElse Not M_Aceptado() Then Return False
            Return M_Parte(valPendienteBaja, True)
        End Function

        ''' <summary>
        ''' Marca el registro como no enviar. False si ya lo está.
        ''' </summary>
        Public Function M_NuevoParteCancelacion() As Boolean
            Dim oUltimo = M_Partes.LastOrDefault
            If oUltimo IsNot Nothing AndAlso CByte(oUltimo("ifm_001001")) = valNoEnviar Then Return False
            Return M_Parte(valNoEnviar, False)
        End Function

        ''' <summary>
        ''' SQL que anota en el parte enviado la respuesta de la AEAT (estado 0 correcto, 1 aceptado
        ''' con errores, 2 incorrecto, que se guarda como 1, 2 y 3) y deja el registro pendiente solo
        ''' si fue incorrecto, entonces con errores.
        ''' </summary>
        Public Function M_GetConsultaRegistroEnvio(ByVal nIdEnvio As Integer, ByVal nEstadoRegistro As Byte, ByVal cRespuesta As String) As String
            Dim nRespuesta As Byte = CByte(nEstadoRegistro + 1)
            Dim nPendiente As Integer = If(nRespuesta = valRespIncorrecto, 1, 0)
            Return String.Format("update Inv_Comm set ifm_scm_id = {0}, ifm_01001r = {1}, ifm_respon = {2} where ifm_id = {3};",
                                 nIdEnvio, nRespuesta, M_SqlTexto(cRespuesta), P_IfmId) & Environment.NewLine &
                   String.Format("update {0} set {1}pencom = {2}, {1}errfor = {2} where {3} = {4};",
                                 P_Tabla, P_Prefijo, nPendiente, P_Clave, P_Id) & Environment.NewLine
        End Function

#End Region

#Region " Importación "

        ''' <summary>
        ''' Tras buscar duplicados: calcula las incidencias y deja pendiente lo que tiene parte.
        ''' </summary>
        Public Overridable Sub M_RevisaImportacion()
            M_CalculaTotal()
            M_Calcula()
            M_SetValor(P_Prefijo & "pencom", P_StatusComm >= valPendienteAlta)
        End Sub

        ''' <summary>
        ''' SQL que graba el registro importado (alta, o modificación del duplicado encontrado), sus
        ''' tablas hijas y su parte de comunicación.
        ''' </summary>
        Public Overridable Function M_SaveImport(ByRef oConn As SqlConnection, ByVal nIxpId As Integer) As String
            Dim oSb As New StringBuilder
            Dim oDuplicados = M_Duplicados()
            If oDuplicados IsNot Nothing AndAlso oDuplicados.Count = 1 AndAlso oDuplicados(0) >= 100000 Then
                M_SetValor(P_Clave, oDuplicados(0))
                oSb.AppendLine(M_SqlUpdate())
                M_SqlBorraHijos(oSb)
            Else
                M_SetValor(P_Clave, P_Data.M_DBGetId(25, False))
                oSb.AppendLine(M_SqlInsert())
            End If
            M_SqlHijos(oSb)
            If P_StatusComm >= valNoEnviar Then
                oSb.AppendLine(String.Format("insert into Inv_Comm (ifm_id, ifm_ifx_id, ifm_001001, ifm_dat_cr) values ({0}, {1}, {2}, getdate());",
                                             P_Data.M_DBGetId(25, False), P_Id, P_StatusComm))
            End If
            Return oSb.ToString
        End Function

        Protected Overridable Function M_Duplicados() As List(Of Integer)
            Return Nothing
        End Function

        Protected Overridable Sub M_SqlBorraHijos(ByRef oSb As StringBuilder)
        End Sub

        Protected Overridable Sub M_SqlHijos(ByRef oSb As StringBuilder)
        End Sub

        Protected Shared Function M_SqlTexto(ByVal cTexto As String) As String
            Return "'" & If(cTexto, String.Empty).Replace("'", "''") & "'"
        End Function

        Protected Shared Function M_SqlValor(ByVal oValor As Object) As String
            Select Case True
                Case oValor Is Nothing : Return "''"
                Case TypeOf oValor Is String : Return M_SqlTexto(CStr(oValor))
                Case TypeOf oValor Is Date : Return "'" & If(CDate(oValor).Year < 1900, New Date(1900, 1, 1), CDate(oValor)).ToString(BrisaNex.BrisaNex.SqlDateTimeFormat, CultureInfo.InvariantCulture) & "'"
                Case TypeOf oValor Is Boolean : Return If(CBool(oValor), "1", "0")
                Case Else : Return Convert.ToString(oValor, CultureInfo.InvariantCulture)
            End Select
        End Function

        Public Function M_SqlInsert() As String
            Dim oCols = M_Columnas()
            Return "insert into " & P_Tabla & " (" & String.Join(", ", oCols.Select(Function(p) p.Name)) & ") values (" &
                String.Join(", ", oCols.Select(Function(p) M_SqlValor(p.GetValue(Me, Nothing)))) & ");"
        End Function

        Protected Function M_SqlUpdate() As String
            Return "update " & P_Tabla & " set " & String.Join(", ", M_Columnas.Where(Function(p) p.Name <> P_Clave).Select(Function(p) p.Name & " = " & M_SqlValor(p.GetValue(Me, Nothing)))) &
                " where " & P_Clave & " = " & P_Id.ToString & ";"
        End Function

        ''' <summary>
        ''' Inserta en el lote los hijos importados, con id nuevo y la clave del padre.
        ''' </summary>
        Protected Sub M_SqlLista(Of T As InvRegistro)(ByRef oSb As StringBuilder, ByVal oLista As IEnumerable(Of T), ByVal cClaveExt As String)
            If oLista Is Nothing Then Return
            For Each oHijo In oLista
                oHijo.P_Data = P_Data
                oHijo.M_SetValor(oHijo.P_Clave, P_Data.M_DBGetId(25, False))
                oHijo.M_SetValor(cClaveExt, P_Id)
                oSb.AppendLine(oHijo.M_SqlInsert())
            Next
        End Sub

#End Region

    End Class

End Namespace
