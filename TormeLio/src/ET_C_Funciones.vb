' Shared helpers for data-bound WinForms controls and C1FlexGrid grids. A control is registered
' against a table and a row id, and takes both from its form when they are unset. Its initial
' value is read from the matching row of the form's DataSet, or its default is written into that
' row. A validated value is written back through M_UpdateDB before change hooks run on the control
' and the form. _Control_Properties takes a snapshot of a control's binding properties and calls
' optional hooks found by reflection. M_GrdReset2 rebuilds a grid's columns from field
' definitions, rebinds the DataTable, restores the sort and restyles deleted rows through
' M_RefrescaEstilo.
Imports C1.Win.C1Input
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports QuaneDex

Module ET_C_Funciones

    'Propiedades utilizadas por los controles
    Public Const NewFieldName As String = "Q_New"
    ''' <summary>
    ''' Column name of an optional flag in the data tables; M_UpdateDB sets it to True on each row
    ''' it changes.
    ''' </summary>
    Public Const UpdatedFieldName As String = "Q_Updated"
    ''' <summary>
    ''' Name of the property that M_RegisterControl looks for by reflection; a control without it is
    ''' left untouched.
    ''' </summary>
    Public Const DbTablePropertyName As String = "P_DbTable"
    Public Const DbIdPropertyName As String = "P_DBId"

    ''' <summary>
    ''' Pasa a Proper Case
    ''' </summary>
    ''' <param name="cCadena"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ET_ProperCase(ByVal cCadena As String) As String
        ' The whole string is lowered first so that ToTitleCase, which leaves all-capital words as
        ' they are, still recases them; "hELLO wORLD" becomes "Hello World". Casing rules come
        ' from the current thread's culture.
        Return Threading.Thread.CurrentThread.CurrentCulture.TextInfo.ToTitleCase(cCadena.ToLower())
    End Function

    ''' <summary>
    ''' Appends the control to the form's _Controls array, finding the form from the control when
    ''' none is passed; if no form is found, nothing happens.
    ''' </summary>
    Public Sub _RegisterMyselfInParentForm(ByVal oControl As Control, Optional ByVal oForm As ET_F_BaseClass = Nothing)
        Dim nCurrentLength As Integer

        If oForm Is Nothing Then
            oForm = oControl.FindForm()
        End If

        If oForm IsNot Nothing Then
            With oForm
                ' With an array of length 3, ReDim Preserve to upper bound 3 gives 4 slots: the
                ' existing entries are kept and the control goes into the new index 3.
                nCurrentLength = ._Controls.GetLength(0)
                ReDim Preserve ._Controls(nCurrentLength)
                ._Controls(nCurrentLength) = oControl
            End With
        End If
    End Sub

    '. Registra un control contra su table de DBFun y DbField que tenga el formato 
    '. FAC_DOCUMENTOS.CODIGO
    Public Sub M_RegisterControl(ByRef oControl As Object, Optional ByRef oForm As ET_F_BaseClass = Nothing)
        '. Antes de realizar cualquier accion, verifica que este control tenga
        '. la propiedad DbTable

        If HasProperty(oControl, DbTablePropertyName) Then
            ' oForm is ByRef, so a form found here is also handed back to the caller's variable.
            If oForm Is Nothing Then
                Dim TmpForm As Object = oControl.FindForm()

                If TmpForm IsNot Nothing Then
                    oForm = DirectCast(TmpForm, ET_F_BaseClass)
                End If
            End If

            If oForm IsNot Nothing Then
                With oControl
                    ' Only gaps are filled: an empty table name or an id of 0 counts as unset and
                    ' takes the form's value, while values already on the control are kept.
                    If String.IsNullOrEmpty(.P_DbTable) Then
                        .P_DbTable = oForm.P_DbTable
                    End If

                    If .P_DBId.Equals(0) Then
                        .P_DBId = oForm.P_DBId
                    End If

                    ' A security rule that denies writing disables the control; with no rule at
                    ' all, the control stays enabled.
                    If oForm.P_SecurityRule IsNot Nothing AndAlso Not (oForm.P_SecurityRule.write) Then
                        .Enabled = False
                    End If
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Actualiza el campo especificado en la tabla de datos
    ''' </summary>
    ''' <param name="oControl">Control de donde obtengo los datos</param>
    ''' <param name="nValue">Valor a actualizar</param>
    ''' <param name="oForm">Formulario donde esta el control</param>
    ''' <returns>-1 == tabla no existe. -2 == campo no existe, -3 == no encontro el Id</returns>
    ''' <remarks></remarks>
    Public Function M_UpdateDB(ByVal oControl As Control, ByVal nValue As Object, Optional oForm As ET_F_BaseClass = Nothing) As Integer

        ' The result stays 0 on success, and each later check runs only while it is still 0, so
        ' the code of the first failure is the one returned.
        M_UpdateDB = 0

        Dim cTableName As String
        Dim cFieldName As String
        Dim nId As Integer

        With CObj(oControl)
            ' For an unregistered control, M_RegisterControl fills the table and id from the form
            ' before they are read below.
            If .P_DbTable Is Nothing OrElse String.IsNullOrEmpty(.P_DbTable) Then
                Call M_RegisterControl(oControl, Nothing)
            End If

            cTableName = .P_DbTable.ToUpper()
            cFieldName = .P_DBField.ToUpper()
            nId = .P_DBId
        End With

        ' A missing table or field name, or a negative id, skips all work and returns 0 without
        ' writing anything.
        If cTableName.Length > 0 AndAlso cFieldName.Length > 0 AndAlso nId > -1 Then
            If oForm Is Nothing Then
                oForm = DirectCast(oControl.FindForm(), ET_F_BaseClass)
            End If

            Dim ds As DataSet
            Dim nTable As Integer
            Dim nField As Integer
            Dim nIdxUpd As Integer
            Dim dr As DataRow
            ds = oForm.P_Data
            nTable = ds.Tables.IndexOf(cTableName)

            If nTable = -1 Then
                M_UpdateDB = -1
            End If

            If M_UpdateDB = 0 Then
                With ds.Tables(nTable).Columns
                    nField = .IndexOf(cFieldName)
                    nIdxUpd = .IndexOf(UpdatedFieldName)
                End With

                If nField = -1 Then
                    M_UpdateDB = -2
                End If
            End If

            If M_UpdateDB = 0 Then
                Dim FiltroFac As DataRow()
                Dim nIdPos As Integer = -1

                'Busca si la tabla contiene la posicion del ID
                With ds.Tables(nTable)
                    ' Fast path when the first column of the first row holds the id. Otherwise a
                    ' filter such as "ID = 42" is built on the first column's name. Exactly one
                    ' match is needed: zero or several matches leave dr as Nothing and return -3.
                    If .Rows.Count > 0 AndAlso CInt(.Rows(0)(0)) = nId Then
                        dr = .Rows(0)
                    Else
                        dr = Nothing
                        FiltroFac = .Select(ds.Tables(nTable).Columns.Item(0).ToString & " = " & nId.ToString)
                        If FiltroFac.Length = 1 Then
                            dr = FiltroFac(0)
                        End If
                    End If
                End With

                If dr IsNot Nothing Then
                    nIdPos = 0
                    'Actualiza el valor
                    dr(nField) = nValue

                    'Si existe el campo Q_Updated, lo setea en True
                    If nIdxUpd > 0 Then
                        dr(nIdxUpd) = True
                    End If
                End If

                If nIdPos = -1 Then
                    'No encontro el ID en la tabla
                    M_UpdateDB = -3
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Obtiene el valor del control
    ''' </summary>
    ''' <param name="oControl">Control de donde lo salva</param>
    ''' <remarks></remarks>
    Public Sub M_GetMyInitialValue(ByVal oControl As ET_C_Rdo)
        ' Takes a snapshot of the control's binding properties, gets the value from the data row
        ' or the default, and sets it on the control.
        Dim oProperties As _Control_Properties

        oProperties = New _Control_Properties()
        oProperties.AutoCompletar(oControl)

        With oControl
            ' _Initialize is raised only around M_SetValue, so the flag is on while the loaded
            ' value is applied and off right after.
            ._Initialize = True
            Dim ov As Object = _GetMyInitialValue(oProperties)
            ' An empty result by IsEmpty's rules, such as "" or DBNull, becomes 0 before it is
            ' set.
            If IsEmpty(ov) Then
                ov = 0
            End If
            .M_SetValue(ov, False)
            ._Initialize = False
        End With
    End Sub

    Private Function _GetMyInitialValue(oProperties As _Control_Properties) As Object
        Dim Initialized As Boolean = False
        Dim DbValue As Object

        ' The control's optional start hook and the end hook further down bracket the whole load.
        oProperties._InitialValueStart()

        ' The default is what gets returned if the table, field or row can't be found.
        DbValue = oProperties.P_DefaultValue

        Dim cTableName As String
        Dim cFieldName As String
        Dim nId As Integer
        Dim cControlName As String
        Dim oForm As ET_F_BaseClass

        nId = oProperties.P_DBId
        cControlName = oProperties.P_ControlName
        oForm = oProperties.P_ParentForm

        With oProperties
            ' An unregistered control is registered through Object variables, because
            ' M_RegisterControl takes ByRef Object. The filled table and id are then copied back
            ' into the snapshot.
            If .P_DBTable Is Nothing OrElse String.IsNullOrEmpty(.P_DBTable) Then
                Dim mo As Object
                Dim ms As ET_F_BaseClass

                mo = .o_Control
                ms = Nothing
                M_RegisterControl(mo, ms)
                .o_Control = mo
                .P_DBTable = mo.P_DbTable
                .P_DBId = mo.P_DBId
            End If

            cTableName = .P_DBTable.ToUpper()
            cFieldName = .P_DBField.ToUpper()
            nId = .P_DBId
        End With

        Dim FiltroFac As DataRow()
        Dim oDataSet As DataSet
        Dim nTable As Integer
        Dim nField As Integer
        Dim Mismatched As Boolean

        ' With no field name, no lookup is done and the default is returned.
        If Not String.IsNullOrEmpty(cFieldName) Then
            ' The Do block runs at most once. Every path ends in Exit Do, which lets the table and
            ' field checks bail out early.
            Do
                oDataSet = oForm.P_Data
                nTable = oDataSet.Tables.IndexOf(cTableName)

                If nTable = -1 Then
                    ' Message codes 1, 2 and 3 report a missing table, field and row, each with
                    ' the control's name.
                    Call TormeLioMsg.M_WinControlsMsg(1, cControlName, "")
                    Exit Do
                End If

                With oDataSet.Tables(nTable).Columns
                    nField = .IndexOf(cFieldName)

                    If nField = -1 Then
                        Call TormeLioMsg.M_WinControlsMsg(2, cControlName, "")
                        Exit Do
                    End If
                End With

                'Tabla y campo validos
                'Debo encontrar el registro...
                Dim oRow As DataRow = Nothing
                Initialized = False

                With oDataSet.Tables(nTable)
                    If .Rows.Count > 0 Then
                        If CInt(.Rows(0)(0)) = nId Then
                            oRow = .Rows(0)
                            Initialized = True
                        Else
                            ' Same id lookup as in M_UpdateDB: the first column must equal nId,
                            ' and exactly one matching row is needed.
                            FiltroFac = .Select(.Columns(0).ColumnName & "=" & nId.ToString)

                            If FiltroFac.Length = 1 Then
                                oRow = FiltroFac(0)
                                Initialized = True
                            End If
                        End If
                    End If
                End With

                'Registro encontrado, seteo el valor
                If Initialized Then
                    Dim MysqlNullValue As Boolean

                    Mismatched = False
                    MysqlNullValue = False

                    ' With default "A": a row value of "B" returns "B"; a row value of "" counts
                    ' as a mismatch, so "A" is written into the row and returned; DBNull also gets
                    ' "A" written. An empty default never counts as a mismatch.
                    If Not IsDBNull(oRow(nField)) Then
                        If Not IsEmpty(DbValue) AndAlso IsEmpty(oRow(nField)) Then
                            Mismatched = True
                        End If
                    Else
                        MysqlNullValue = True
                    End If

                    If Not MysqlNullValue AndAlso Not Mismatched Then
                        DbValue = oRow(nField)
                    Else
                        'Ya se le dio valor al value que contiene el default inicial
                        oRow(nField) = DbValue
                    End If

                    Initialized = True
                Else
                    Call TormeLioMsg.M_WinControlsMsg(3, cControlName, "")
                End If

                Exit Do
            Loop
        End If

        ' The caption update and the end hook run on every path, failures included.
        oProperties._ActualizaCaption()
        oProperties._InitialValueEnd()

        Return DbValue
    End Function

    ''' <summary>
    ''' Actualiza el control y el campo de la BD
    ''' </summary>
    ''' <param name="oControl"></param>
    ''' <remarks></remarks>
    Public Sub M_ControlValidOk(ByVal oControl As ET_C_Rdo, ByVal nValue As Int16, Optional lNoRaiseUpdated As Boolean = False)
        ' The value is set on the control first, with _Initialize raised around the call, and only
        ' then is the snapshot taken.
        With oControl
            ._Initialize = True
            .M_SetValue(nValue, False)
            ._Initialize = False
        End With

        Dim oProperties As _Control_Properties

        ' The snapshot is built after M_SetValue, so it reads the control's properties as they are
        ' once the new value is in place.
        oProperties = New _Control_Properties()
        oProperties.AutoCompletar(oControl)
        _ControlValidOk(oControl, oProperties, lNoRaiseUpdated)
        oProperties._ActualizaCaption()

    End Sub

    Private Sub _ControlValidOk(oControl As Control, oProperties As _Control_Properties, Optional lNoRaiseUpdated As Boolean = False)
        ' P_IgnoreUpdates leaves the form's P_Updated flag untouched.
        If Not oProperties.P_IgnoreUpdates Then
            oProperties.P_ParentForm.P_Updated = True
        End If

        If Not String.IsNullOrEmpty(oProperties.P_DBField) Then
            ' No form is passed, so M_UpdateDB finds it from the control; its return code is
            ' ignored here.
            Call M_UpdateDB(oControl, oProperties.P_CurrentValue)
        End If

        ' The row is already updated when the control hook and then the form hook run;
        ' lNoRaiseUpdated skips both.
        If Not lNoRaiseUpdated Then
            oProperties._ControlChange()
            oProperties._FormControlChange()
        End If
    End Sub

    Public Function _OkToSave(lNoSaveIfEmpty As Boolean, oValue As Object, cNoSaveIfEmptyCaption As String) As String
        ' Returns the given caption only when the value must not be empty and IsEmpty says it is;
        ' any other case returns "".
        If lNoSaveIfEmpty AndAlso IsEmpty(oValue) Then
            Return cNoSaveIfEmptyCaption
        End If

        Return ""
    End Function

    Public Sub M_GrdReset2(ByRef oGrd As C1.Win.C1FlexGrid.C1FlexGrid, ByRef dtData As DataTable, _grdFields As List(Of ET_C_Grid.GrdField), _grdConfig As ET_C_Grid.GrdConfig)
        ' A missing table leaves the grid as it is.
        If dtData Is Nothing Then Exit Sub

        ' A missing config is replaced by a new one, so P_GrdIdColumn and AutoResize take its
        ' default values.
        If _grdConfig Is Nothing Then _grdConfig = New ET_C_Grid.GrdConfig

        Dim lAddButtonsDelete As Boolean
        Dim nColSort As Integer
        Dim aAccionesBtns As New List(Of Integer)
        Dim HasDate As Boolean
        Dim nOrdDataTableColumn As Integer
        Dim SortOrder As C1.Win.C1FlexGrid.SortFlags = C1.Win.C1FlexGrid.SortFlags.Ascending
        Dim oForm As ET_F_BaseClass

        ' Collects the ordinals of every DateTime column for the sentinel pass below.
        For Each oColumn As DataColumn In dtData.Columns
            If oColumn.DataType Is GetType(DateTime) Then
                aAccionesBtns.Add(oColumn.Ordinal)
                HasDate = True
            End If
        Next

        ' Dates equal to 1/1/1900, the same sentinel IsEmpty treats as an empty date, become
        ' DBNull. Tables with a P_TableType extended property are left as they are.
        If HasDate AndAlso Not dtData.ExtendedProperties.Contains("P_TableType") Then
            For Each oRow As DataRow In dtData.Rows
                For Each oColDateTime As Integer In aAccionesBtns
                    If oRow(oColDateTime).Equals(#1/1/1900#) Then
                        oRow(oColDateTime) = DBNull.Value
                    End If
                Next
            Next
        End If

        'Determina si hay que Agregar el boton de la papelera para borrar
        nOrdDataTableColumn = 1
        ' Column layout: column 0 is a narrow resize column, column 1 is a hidden id column when
        ' P_GrdIdColumn is set, and field columns start after that. With 3 fields and an id
        ' column, Cols.Count is 5 and the fields use columns 2 to 4.
        lAddButtonsDelete = Not String.IsNullOrEmpty(_grdConfig.P_GrdIdColumn)

        If lAddButtonsDelete Then
            nOrdDataTableColumn += 1
        End If

        oForm = TryCast(oGrd.FindForm, ET_F_BaseClass)

        With oGrd
            'Leo el Nro de columna por el cual se ordena la grilla...(Esta grilla se llama si ya tiene las cabeceras y la data cargara!!!)
            nColSort = -1

            ' The sort column's SafeIndex and its direction are saved so the sort can be applied
            ' again after rebinding.
            If .SortColumn IsNot Nothing Then
                nColSort = .SortColumn.SafeIndex
                SortOrder = .SortColumn.Sort
            End If

            .BeginInit()
            .BeginUpdate()

            ' DataSource is cleared before Cols and Rows are reset, and it is assigned again only
            ' after every column has been set up.
            .DataSource = Nothing

            'Todos los metadatos se manejan a nivel celda
            .AutoGenerateColumns = False

            .Cols.Count = _grdFields.Count + nOrdDataTableColumn
            ' Only the header row is left; the data rows come from the DataSource assignment.
            .Rows.Count = 1

            'Agrego la columna extra para redimensionar
            .Cols(0).Width = 20

            'Agrego la columna necesaria para borrar o deshacer el borrado
            If lAddButtonsDelete Then
                ' The hidden column is named after the DataTable's first column, not after
                ' P_GrdIdColumn.
                .Cols(1).Visible = False
                .Cols(1).Name = dtData.Columns(0).ColumnName
            End If

            Dim j As Integer

            For j = 0 To _grdFields.Count - 1
                ' With AutoGenerateColumns off, the Name is what ties each grid column to the data
                ' field of the same name.
                .Cols(j + nOrdDataTableColumn).Name = _grdFields(j).Field
                .Cols(j + nOrdDataTableColumn).Caption = _grdFields(j).Caption
                .Cols(j + nOrdDataTableColumn).AllowEditing = _grdFields(j).AllowEdit
                .Cols(j + nOrdDataTableColumn).DataType = M_ConvertTipoGridToType(_grdFields(j).DataType)
                .Cols(j + nOrdDataTableColumn).Format = _grdFields(j).Format
                .Cols(j + nOrdDataTableColumn).Visible = _grdFields(j).IsVisible

                ' Fixed widths apply only when AutoResize is off.
                If Not _grdConfig.AutoResize Then
                    .Cols(j + nOrdDataTableColumn).Width = _grdFields(j).Width
                End If

                If .Cols(j + nOrdDataTableColumn).AllowEditing Then
                    ' The header cells of editable columns get the bold header style.
                    .SetCellStyle(0, j + nOrdDataTableColumn, "ET_HeaderBoldStyle1")
                End If

                If _grdFields(j).DataType = ET_C_Grid.GrdField.TiposGrid.TipoRichText Then
                    ' Type mismatches and missing columns only show a warning box; setup goes on
                    ' regardless.
                    If dtData.Columns.Contains(_grdFields(j).Field) AndAlso Not dtData.Columns(_grdFields(j).Field).DataType Is GetType(String) Then
                        System.Windows.Forms.MessageBox.Show("El tipo de dato de la columna " & _grdFields(j).Field & " debe ser string.", String.Empty, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                    End If
                    Dim oRtf As New ET_RichTextBox()
                    .Cols(j + nOrdDataTableColumn).Editor = oRtf
                End If

                If _grdFields(j).DataType = ET_C_Grid.GrdField.TiposGrid.TipoCombobox Then
                    If dtData.Columns.Contains(_grdFields(j).Field) AndAlso Not dtData.Columns(_grdFields(j).Field).DataType Is GetType(Integer) Then
                        System.Windows.Forms.MessageBox.Show("El tipo de dato de la columna " & _grdFields(j).Field & " debe ser int32.", String.Empty, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                    End If

                    Dim oDictionary As New Collections.Specialized.ListDictionary

                    ' Key 0 maps to a blank entry. Each row of the lookup table named by
                    ' DataSourceName gives its first column as the integer key and its trimmed
                    ' second column as the text. ListDictionary.Add throws on a duplicate key, and
                    ' this includes a lookup row whose key is 0.
                    oDictionary.Add(0, Space(1))
                    For Each oRow As DataRow In oForm.P_Data.Tables(_grdFields(j).DataSourceName).Rows
                        oDictionary.Add(CInt(oRow(0)), CStr(oRow(1)).TrimEnd)
                    Next
                    .Cols(j + nOrdDataTableColumn).DataMap = oDictionary
                End If

                If dtData.Columns.IndexOf(_grdFields(j).Field) = -1 Then
                    System.Windows.Forms.MessageBox.Show("No se encuentra la columna " & _grdFields(j).Field & " en los resultados obtenidos.", String.Empty, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                End If
            Next

            .ExtendLastCol = True
            .AutoResize = _grdConfig.AutoResize
            .DataSource = dtData

            'Pongo el sort en la columna donde estaba ordenada; uso el safeIndex para saber la columna original.
            If (nColSort > -1) Then
                ' The sort is applied again on the saved column index and direction.
                .Sort(SortOrder, nColSort)
            End If

            .EndUpdate()
            .EndInit()
        End With

        ' Row styles are refreshed after rebinding so they match the new data.
        Call M_RefrescaEstilo(oGrd)
    End Sub

    Public Function M_ConvertTipoGridToType(ByVal oTipo As ET_C_Grid.GrdField.TiposGrid) As System.Type
        ' Grid types with no CLR match, such as rich text and combobox, map to Object.
        Select Case oTipo
            Case ET_C_Grid.GrdField.TiposGrid.TipoString
                Return GetType(String)
            Case ET_C_Grid.GrdField.TiposGrid.TipoDate, ET_C_Grid.GrdField.TiposGrid.TipoDateTime, ET_C_Grid.GrdField.TiposGrid.TipoDateTimeSeconds
                Return GetType(DateTime)
            Case ET_C_Grid.GrdField.TiposGrid.TipoDecimal
                Return GetType(Decimal)
            Case ET_C_Grid.GrdField.TiposGrid.TipoInteger
                Return GetType(Integer)
            Case ET_C_Grid.GrdField.TiposGrid.TipoBoolean
                Return GetType(Boolean)
            Case Else
                Return GetType(Object)
        End Select
    End Function

    Public Function M_GrdGetMyType(ByVal cStyle As String) As ET_C_Grid.GrdField.TiposGrid
        ' Only all-lowercase or all-uppercase codes match: "Dts" falls through to TipoObject.
        Select Case cStyle
            Case "t", "T"
                Return ET_C_Grid.GrdField.TiposGrid.TipoString
            Case "x", "X"
                Return ET_C_Grid.GrdField.TiposGrid.TipoBoolean
            Case "m", "M"
                Return ET_C_Grid.GrdField.TiposGrid.TipoDecimal
            Case "n", "N"
                Return ET_C_Grid.GrdField.TiposGrid.TipoInteger
            Case "dts", "DTS"
                Return ET_C_Grid.GrdField.TiposGrid.TipoDateTimeSeconds
            Case "dt", "DT"
                Return ET_C_Grid.GrdField.TiposGrid.TipoDateTime
            Case "d", "D"
                Return ET_C_Grid.GrdField.TiposGrid.TipoDate
            Case Else
                Return ET_C_Grid.GrdField.TiposGrid.TipoObject
        End Select
    End Function

    Public Sub M_AsyncNewForm(ByRef oForm As ET_F_BaseClass, ByRef oCntrl As Control, ByVal cValue As String, ByVal cNewForm As String, ByVal cEditFormAssembly As String)
        Dim oParentForm As ET_F_BaseClass

        ' The named form is opened through the application object with 0 and blank arguments, and
        ' the returned form is then asked to edit the control with cValue.
        oParentForm = oForm.P_App.M_App_DoForm(cNewForm, cEditFormAssembly, 0, "", "", "", "", "", "", "", "", "", "")
        oParentForm.M_EditControl(oCntrl, cValue)
    End Sub

    Public Sub M_RefrescaEstilo(ByRef oGrd As C1.Win.C1FlexGrid.C1FlexGrid)
        Dim dt As DataTable = oGrd.DataSource
        Dim i As Integer

        If dt IsNot Nothing Then
            ' Rows are restyled only when the bound table has a Q_Deleted column: rows where it is
            ' True get "DeletedItem", and all others get "Normal".
            i = dt.Columns.IndexOf("Q_Deleted")
            If i > -1 Then
                Dim oNorm = oGrd.Styles.Item("Normal")
                Dim oSty1 = oGrd.Styles.Item("DeletedItem")

                oGrd.BeginUpdate()

                For Each iRow As C1.Win.C1FlexGrid.Row In oGrd.Rows
                    ' Grid rows with no DataSource, such as the header, are skipped. i is the
                    ' column's position in the DataTable, and the DataRowView is read at that same
                    ' position.
                    If iRow.DataSource IsNot Nothing Then
                        With DirectCast(iRow.DataSource, DataRowView)
                            If Not CBool(.Item(i)) Then
                                iRow.Style = oNorm
                            Else
                                iRow.Style = oSty1
                            End If
                        End With
                    End If
                Next
                oGrd.EndUpdate()
            End If
        End If

    End Sub

    Public Function HasMethod(objectToCheck As Object, methodName As String) As Boolean
        ' GetMethods() returns public instance and static methods, inherited ones included. The
        ' name match is exact and case-sensitive, and any overload counts.
        Dim methodInfo As MethodInfo() = objectToCheck.GetType().GetMethods()
        Return Array.FindIndex(methodInfo, Function(s) s.Name.Equals(methodName)) > -1
    End Function

    Public Function HasProperty(objectToCheck As Object, propertyName As String) As Boolean
        ' Same check as HasMethod, run over public properties instead.
        Dim propertyInfo As PropertyInfo() = objectToCheck.GetType().GetProperties()
        Return Array.FindIndex(propertyInfo, Function(s) s.Name.Equals(propertyName)) > -1
    End Function

    Public Function IsEmpty(oValue As Object) As Boolean
        ' The starting value is True only for DBNull. Types not listed below keep that result, so
        ' they are never empty unless null in the database.
        IsEmpty = IsDBNull(oValue)

        Select Case oValue.GetType().ToString()
            Case GetType(String).ToString
                IsEmpty = String.IsNullOrEmpty(oValue.ToString)
            Case GetType(Integer).ToString
                IsEmpty = CInt(oValue) = 0
            Case GetType(Int16).ToString
                IsEmpty = CInt(oValue) = 0
            Case GetType(Decimal).ToString
                ' Decimal and Double go through CInt, so values that round to zero, such as 0.4,
                ' also count as empty.
                IsEmpty = CInt(oValue) = 0
            Case GetType(SByte).ToString
                IsEmpty = CInt(oValue) = 0
            Case GetType(Byte).ToString
                IsEmpty = CInt(oValue) = 0
            Case GetType(Double).ToString
                IsEmpty = CInt(oValue) = 0
            Case GetType(Date).ToString
                ' 1/1/1900 is the empty date; False is the empty Boolean.
                IsEmpty = CDate(oValue) = #1/1/1900#
            Case GetType(Boolean).ToString
                IsEmpty = Not CBool(oValue)
        End Select
    End Function
    Public Function M_ProperCase(ByVal cCadena As String) As String
        ' Same result as ET_ProperCase.
        Return Threading.Thread.CurrentThread.CurrentCulture.TextInfo.ToTitleCase(cCadena.ToLower())
    End Function

    '. Pone las funciones de control en los diferentes control, ya sean textblox, Grids etc...
    Public Function _CopyPasteKeys(oTxt As TextBox, ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        'CTRL - C to copy.
        'CTRL - V to paste.
        'CTRL - X to cut.
        'CTRL - Z to undo.

        If keyData = (Keys.C Or Keys.Control) Then
            ' keyData must equal the combination exactly, so Ctrl+Shift+C returns False. True
            ' tells the caller that the key was handled.
            oTxt.Copy()
            Return True
        ElseIf keyData = (Keys.V Or Keys.Control) Then
            oTxt.Paste()
            Return True
        ElseIf keyData = (Keys.X Or Keys.Control) Then
            oTxt.Cut()
            Return True
        ElseIf keyData = (Keys.Z Or Keys.Control) Then
            oTxt.Undo()
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Snapshot of a control's binding properties. Its hook methods call the control's or the
    ''' form's optional methods only if reflection finds them.
    ''' </summary>
    Private Class _Control_Properties
        Public Property o_Control As Object
        Public Property P_ControlName As String
        Public Property P_SetCaption As Boolean
        Public Property P_CurrentValue As Object
        Public Property P_DefaultValue As Object
        Public Property P_IgnoreUpdates As Boolean

        Public Property P_DBTable As String
        Public Property P_DBField As String
        Public Property P_DBId As Integer
        ''' <summary>
        ''' Neither AutoCompletar overload fills this, so _FormControlChange passes its default of
        ''' 0.
        ''' </summary>
        Public Property P_Fornmat As Int16
        Public Property P_ParentForm As ET_F_BaseClass

        ''' <summary>
        ''' Copies the control's binding properties at this moment. Later changes on the control
        ''' aren't seen until AutoCompletar is called again.
        ''' </summary>
        Public Sub AutoCompletar(ByVal oControl As ET_C_BaseControl)
            o_Control = oControl

            With oControl
                P_ControlName = .Name
                P_DBId = .P_DBId
                P_DBField = .P_DBField
                P_DBTable = .P_DbTable
                P_SetCaption = .P_SetCaption
                P_CurrentValue = .P_CurrentValue
                P_DefaultValue = .P_DefaultValue
                P_ParentForm = .FindForm
                P_IgnoreUpdates = .P_IgnoreUpdates
            End With
        End Sub

        Public Sub AutoCompletar(ByVal oControl As ET_C_Rdo)
            o_Control = oControl

            With oControl
                P_ControlName = .Name
                P_DBId = .P_DBId
                P_DBField = .P_DbField
                P_DBTable = .P_DbTable
                P_SetCaption = .P_SetCaption
                P_CurrentValue = .P_CurrentValue
                P_DefaultValue = .P_DefaultValue
                P_ParentForm = .FindForm
                P_IgnoreUpdates = .P_IgnoreUpdates
            End With
        End Sub

        Public Sub _ActualizaCaption()
            If Me.P_SetCaption Then
                With Me.P_ParentForm
                    ' With an initial caption "Clientes", the title becomes "Clientes: " followed
                    ' by the control's ToString text.
                    DirectCast(Me.P_ParentForm, Form).Text = ._InitialCaption & ": " & Me.o_Control.ToString
                End With
            End If
        End Sub

        Public Sub _FormControlChange()
            ' M_ControlChange is called late-bound, and only when the form has it, with the value
            ' as a string.
            If HasMethod(Me.P_ParentForm, "M_ControlChange") Then
                Me.P_ParentForm.M_ControlChange(CType(Me.o_Control, Control), Me.P_CurrentValue.ToString, Me.P_Fornmat)
            End If
        End Sub

        Public Sub _ControlChange()
            If HasMethod(Me.o_Control, "_ControlChange") Then
                Me.o_Control._ControlChange(Me.P_CurrentValue)
            End If
        End Sub

        Public Sub _InitialValueStart()
            If HasMethod(Me.o_Control, "_InitialValueStart") Then
                Me.o_Control._InitialValueStart()
            End If
        End Sub

        Public Sub _InitialValueEnd()
            If HasMethod(Me.o_Control, "_InitialValueEnd") Then
                Me.o_Control._InitialValueEnd()
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Rich-text cell editor for C1FlexGrid: the cell's value is loaded as RTF and handed back as
    ''' RTF.
    ''' </summary>
    Public Class ET_RichTextBox
        Inherits System.Windows.Forms.RichTextBox
        Implements C1.Win.C1FlexGrid.IC1EmbeddedEditor

        Public Sub C1EditorInitialize(value As Object, editorAttributes As IDictionary) Implements C1.Win.C1FlexGrid.IC1EmbeddedEditor.C1EditorInitialize
            ' The cell value's text is taken as RTF markup.
            Me.Rtf = value.ToString()
        End Sub

        Public Sub C1EditorUpdateBounds(rc As Rectangle) Implements C1.Win.C1FlexGrid.IC1EmbeddedEditor.C1EditorUpdateBounds

        End Sub

        ''' <summary>
        ''' The value stored back into the cell is the editor's current RTF.
        ''' </summary>
        Public Function C1EditorGetValue() As Object Implements C1.Win.C1FlexGrid.IC1EmbeddedEditor.C1EditorGetValue
            Return Me.Rtf
        End Function

        Public Function C1EditorValueIsValid() As Boolean Implements C1.Win.C1FlexGrid.IC1EmbeddedEditor.C1EditorValueIsValid
            ' Every value is accepted.
            Return True
        End Function

        Public Function C1EditorKeyDownFinishEdit(e As KeyEventArgs) As Boolean Implements C1.Win.C1FlexGrid.IC1EmbeddedEditor.C1EditorKeyDownFinishEdit
            ' Always True, so any key the grid asks about ends the edit.
            Return True
        End Function

        Public Function C1EditorFormat(value As Object, mask As String) As String Implements C1.Win.C1FlexGrid.IC1EmbeddedEditor.C1EditorFormat
            ' Returns the editor's own RTF, not the formatted value or mask it receives.
            Return Me.Rtf
        End Function

        Public Function C1EditorGetStyle() As Drawing.Design.UITypeEditorEditStyle Implements C1.Win.C1FlexGrid.IC1EmbeddedEditor.C1EditorGetStyle
            ' None, so the editor shows no drop-down or dialog button.
            Return Drawing.Design.UITypeEditorEditStyle.None
        End Function
    End Class
End Module
