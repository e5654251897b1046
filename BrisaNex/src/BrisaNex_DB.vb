Partial Public Class BrisaNex
    
    ''' <summary>
    ''' Reads the configured database type and builds a new provider object on every call, so the
    ''' helpers below share no provider state.
    ''' </summary>
    Private Function GetET_DB() As ET_DB
        Return GetET_DB(Me.P_AppCfg.P_DBType)
    End Function

    ''' <summary>
    ''' Any type other than PostgreSQL, including an unrecognized value, gets the SQL Server
    ''' provider.
    ''' </summary>
    Friend Shared Function GetET_DB(dbType As ET_AppCfg.dbType) As ET_DB
        Select Case dbType
            Case ET_AppCfg.dbType.SQL
                Return New ET_SQL
            Case ET_AppCfg.dbType.PostgreSQL
                Return New ET_PSQL
            Case Else
                Return New ET_SQL
        End Select
    End Function

    ''' <summary>
    ''' Returns Nothing when given Nothing and an empty array for an empty input. Otherwise it
    ''' returns one provider parameter per input, in the same order.
    ''' </summary>
    Private Function DBCopyParam(parameters() As System.Data.SqlClient.SqlParameter) As ET_DBParameter()
        Dim salida() As ET_DBParameter = Nothing
        Dim oLista As List(Of ET_DBParameter) = Nothing

        If Not parameters Is Nothing Then
            oLista = New List(Of ET_DBParameter)
            For Each p As System.Data.SqlClient.SqlParameter In parameters
                ' Name and value go through the provider factory. The remaining metadata is copied
                ' one property at a time below.
                Dim oDBP = Me.GetET_DB().DBGetParameter(p.ParameterName, p.Value)
                oDBP.DbType = p.DbType
                oDBP.Direction = p.Direction
                oDBP.Precision = p.Precision
                oDBP.Scale = p.Scale
                oDBP.Size = p.Size
                oDBP.SourceColumn = p.SourceColumn
                oDBP.SourceVersion = p.SourceVersion

                oLista.Add(oDBP)
            Next
            salida = oLista.ToArray
        End If

        Return salida
    End Function

#Region "Sentencias SQL"


    ''' <summary>
    ''' Each builder fills the provider's format string by position, so the argument order must
    ''' match the placeholders in that provider's template.
    ''' </summary>
    Private Function sqlCreate1(ByVal cTable As String) As String

        Return String.Format(Me.GetET_DB().strSelect1, cTable)
    End Function

    Private Function sqlCreate2(ByVal cTable As String, ByVal cColumnName As String, ByVal cParam As String) As String
        Return String.Format(Me.GetET_DB().strSelect2, cTable, cColumnName, cParam)
    End Function


    Private Function sqlCreate3(ByVal cTable As String, ByVal where As String) As String
        Return String.Format(Me.GetET_DB().strSelect3, cTable, where)
    End Function

    Private Function sqlDelete(ByVal cTable As String, ByVal cFieldName As String, ByVal value As String) As String

        Return String.Format(Me.GetET_DB().strDelete, cTable, cFieldName, value)
    End Function

    Private Const sqlParamPrefix As String = "lo"

    ''' <summary>
    ''' Maps DBNull to a default for each type: an empty string for String and TimeSpan, P_EmptyDate
    ''' for Date, False for Boolean and 0 for everything else. Arrays pass through untouched, even
    ''' when they are DBNull.
    ''' </summary>
    Private Function sqlValue(ByVal oColumn As System.Data.DataColumn, ByVal oValue As Object) As Object
        Select Case oColumn.DataType
            Case GetType(String)
                If IsDBNull(oValue) Then Return String.Empty
                ' Trailing whitespace is trimmed, and each SqlQuote occurrence is replaced by
                ' cStrOtherChar.
                Return CStr(oValue).TrimEnd().Replace(SqlQuote, cStrOtherChar)
            Case GetType(TimeSpan)
                If IsDBNull(oValue) Then Return String.Empty
                Return oValue
            Case GetType(Date)
                If IsDBNull(oValue) Then Return P_EmptyDate
                Return CDate(oValue)
            Case GetType(Boolean)
                If IsDBNull(oValue) Then Return False
                Return CBool(oValue)
            Case typeArray
                Return oValue
            Case Else
                If IsDBNull(oValue) Then Return 0
                Return oValue
        End Select
    End Function

    Private Function sqlParameters(ByVal oTable As System.Data.DataTable, ByVal oRow As System.Data.DataRow, ByVal nFirstColumn As Integer) As ET_DBParameter()
        Dim oLista As New List(Of ET_DBParameter)

        ' The upper bound Count - 4 leaves out the last three columns, the same as the loops in
        ' sqlInsert and sqlUpdate. Names carry the same prefix, so column "Name" becomes parameter
        ' "loName", which matches the placeholder those builders write.
        For u = nFirstColumn To oTable.Columns.Count - 4
            Dim oDBP As ET_DBParameter = Me.GetET_DB().DBGetParameter(sqlParamPrefix & oTable.Columns(u).ColumnName, sqlValue(oTable.Columns(u), oRow.Item(u)))
            ' The cast holds because GetET_DB returns ET_SQL for the SQL type.
            If oTable.Columns(u).DataType Is typeArray AndAlso _AppCfg.P_DBType = ET_AppCfg.dbType.SQL Then
                CType(oDBP, ET_SQL.ET_SQLParameter).SQLDbType = SqlDbType.Image
            End If
            oLista.Add(oDBP)
        Next u

        Return oLista.ToArray()
    End Function

    Private Function sqlInsert(ByVal cTable As String, ByVal oTable As System.Data.DataTable, ByVal oRow As System.Data.DataRow) As String
        Dim cFields As String = String.Empty
        Dim cValues As String = String.Empty
        Dim cValue As String

        ' Emits only placeholders, one for each column from 0 up to Count - 4, separated by
        ' cFldSep. For example, columns A and B followed by three trailing columns give cArroba &
        ' "loA", then cFldSep, then cArroba & "loB".
        For u = 0 To oTable.Columns.Count - 4
            cValue = String.Empty

            With oTable.Columns(u)
                cValue = cArroba & sqlParamPrefix & .ColumnName

                If Not String.IsNullOrEmpty(cValues) Then
                    cValue = cFldSep & cValue
                End If

                cValues = cValues & cValue
            End With
        Next u

        Return String.Format(Me.GetET_DB().strInsert, cTable, cValues)

    End Function

    Private Function sqlUpdate(ByVal cTable As String, _
                               ByVal whereField As String, _
                               ByVal whereValue As String, _
                               ByVal oTable As System.Data.DataTable, _
                               ByVal oRow As System.Data.DataRow) As String

        Dim cValues As String = String.Empty
        Dim cFields As String = String.Empty
        Dim cValue As String

        ' Starts at column 1, so column 0 never appears in the assignment list. Each entry comes
        ' from strEqualNoIdent with the column name and its placeholder. The where field and value
        ' go into the template separately.
        For u = 1 To oTable.Columns.Count - 4
            cValue = String.Empty
            With oTable.Columns(u)
                cValue = String.Format(strEqualNoIdent, .ColumnName, cArroba & sqlParamPrefix & .ColumnName)

                If Not String.IsNullOrEmpty(cFields) Then
                    cValue = cFldSep & cValue
                End If

                cFields = cFields & cValue
            End With

        Next u

        Return String.Format(Me.GetET_DB().strUpdate, cTable, cFields, whereField, whereValue)

    End Function

#End Region

End Class
