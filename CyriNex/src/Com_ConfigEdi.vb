' Edits a company's web service endpoints, one per type and mode, along with the mode and agency
' choices. CargaEndpoints builds a working table TMP_ENDPOINTS in P_Data on first use, merging the
' type list from Sys_Tab2 with the company's stored Sys_EndPoint rows. Later calls only refilter
' its default view by the selected mode. The CmdDefault handler overwrites addresses in that table
' from fixed per-agency lists and flags the rows with Q_Updated. Before saving, E_OkToSave copies
' each flagged row into Sys_EndPoint, reusing the record with the same sep_id or appending a new
' one.
Imports BrisaNex
Imports ET_SysCfg
Imports ET_System
Imports QuaneDex
Imports TormeLio

''' <summary>
''' Edit form built on QuaneDex.ET_F_Edit, whose P_Data, P_DBId, P_App, P_Updated and E_ events the
''' code below relies on.
''' </summary>
Public Class Com_ConfigEdi : Inherits QuaneDex.ET_F_Edit


#Region "Eventos"

    ''' <summary>
    ''' Evento previo al guardado: traslada los endpoints modificados a la tabla de la empresa.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Com_ConfigEdi_E_OkToSave() Handles MyBase.E_OkToSave
        ' dtr_Total is the Sys_EndPoint row that receives the values; dtr_Actual holds the result
        ' of the lookup by sep_id.
        Dim dtr_Total As DataRow
        Dim dtr_Actual() As DataRow

        ' Clearing the mode filter makes the view show rows of both modes again. The Select and
        ' the loop below read the table itself, so flagged rows of both modes are saved.
        P_Data.Tables("TMP_ENDPOINTS").DefaultView.RowFilter = String.Empty
        ' Select with the bare Boolean column name returns only rows whose Q_Updated is True. With
        ' none, Sys_EndPoint is not touched at all.
        If P_Data.Tables("TMP_ENDPOINTS").Select("Q_Updated").Length > 0 Then
            ' Called with the key column sep_scc_id and the company id P_DBId. The lookups below
            ' expect P_Data to hold a Sys_EndPoint table afterwards.
            P_Data.M_DBCreate("Sys_EndPoint", "sep_scc_id", P_DBId)
            For Each row As DataRow In P_Data.Tables("TMP_ENDPOINTS").Rows
                If CBool(row.Item("Q_Updated")) Then
                    ' sep_id is concatenated as a number, so a placeholder such as -4 gives the
                    ' filter "sep_id = -4".
                    dtr_Actual = P_Data.Tables("Sys_EndPoint").Select("sep_id = " & CStr(row.Item(0)))
                    ' Exactly one match means that record is updated in place. Any other count,
                    ' including zero for a placeholder, appends a new record.
                    If dtr_Actual.Length = 1 Then
                        dtr_Total = dtr_Actual(0)
                    Else
                        dtr_Total = P_Data.M_DBAppend("Sys_EndPoint", True)
                        ' The appended record's id is written back, so the working row now refers
                        ' to that record rather than to its negative placeholder id.
                        row.Item("sep_id") = dtr_Total.Item("sep_id")
                    End If

                    ' Every field is copied whether or not it changed, and the target row is
                    ' flagged Q_Updated itself.
                    dtr_Total.Item("sep_scc_id") = P_DBId
                    dtr_Total.Item("sep_002001") = row.Item("tb2_code")
                    dtr_Total.Item("sep_demo") = row.Item("sep_demo")
                    dtr_Total.Item("sep_endpoi") = row.Item("sep_endpoi")
                    dtr_Total.Item("Q_Updated") = True
                    dtr_Actual = Nothing
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Evento de configuración inicial del formulario.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Com_ConfigEdi_E_SetUp() Handles MyBase.E_SetUp
        ET_C_Label4.Label.AutoSize = False
        ' Builds TMP_ENDPOINTS and applies the mode filter before the user can press CmdDefault or
        ' save, since both read that table by name.
        CargaEndpoints()
        Me.FormBorderStyle = FormBorderStyle.Sizable
    End Sub

    ''' <summary>
    ''' Evento de validación de cambio en el control del nif
    ''' </summary>
    ''' <param name="oValue"></param>
    ''' <param name="cValue"></param>
    ''' <param name="oSender"></param>
    ''' <remarks></remarks>
    Private Sub TxtNif_E_ControlValid(ByRef oValue As Object, ByRef cValue As String, ByVal oSender As TormeLio.ET_C_TextBox) Handles TxtNif.E_ControlValid
        Dim o_Sistema As New ET_System.ET_System
        Dim b_Nif As Boolean
        ' True means the entered number is accepted without asking.
        b_Nif = o_Sistema.ET_Sys_ValVatNumber(cValue, 64)
        ' An invalid number is kept unless the user answers No to question 6. Only that answer
        ' marks the control invalid.
        If Not b_Nif Then
            If Pregunta(6, Nothing, P_App.P_ETLanguage) = MsgBoxResult.No Then
                TxtNif.P_ValidOk = False
                Exit Sub
            End If
        Else
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Carga los Endpoints relacionados con la empresa
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CargaEndpoints()
        Dim dtr_Total As DataRow
        Dim dta_Tabla As DataTable

        ' The table is built only once per form, while the grid has no data source yet. Later
        ' calls, such as those from RdoModo changes, go straight to the filter at the end, so
        ' edits already in the table survive mode switches.
        If Me.GrdEndPoints.grd_Datos.DataSource Is Nothing Then
            dta_Tabla = New Data.DataTable("TMP_ENDPOINTS")
            ' dta_Param lists the endpoint types in Sys_Tab2 with tb2_tb1_id 2001, and dta_Datos
            ' lists the company's stored endpoints. In the latter, sep_002001 holds a tb2_code
            ' from the former.
            Dim dta_Param As DataTable = P_Data.M_DBSQLExec("select tb2_code, tb2_name from Sys_Tab2 where tb2_tb1_id = 2001", "T_TIPOS", False, False, Nothing)
            Dim dta_Datos As DataTable = P_Data.M_DBSQLExec("select sep_id, sep_002001, sep_demo, sep_endpoi from Sys_EndPoint where sep_scc_id = " & P_DBId.ToString, "T_ENDPOINTS", False, False, Nothing)

            ' Column order matters because the copy code below writes by index: 0 is sep_id, 1
            ' tb2_code, 2 tb2_name, 3 sep_demo and 4 sep_endpoi.
            With dta_Tabla.Columns
                .Add("sep_id", GetType(Integer))
                .Add("tb2_code", GetType(Integer))
                .Add("tb2_name", GetType(String))
                .Add("sep_demo", GetType(Integer))
                .Add("sep_endpoi", GetType(String))
                .Add("Q_New", GetType(Boolean)).DefaultValue = False
                .Add("Q_Updated", GetType(Boolean)).DefaultValue = False
                .Add("Q_Deleted", GetType(Boolean)).DefaultValue = False
            End With
            ' With sep_id as primary key, Rows.Add throws if an id repeats.
            dta_Tabla.PrimaryKey = {dta_Tabla.Columns(0)}

            Dim dtr_Array() As DataRow
            For Each dtr_Row As DataRow In dta_Param.Rows
                ' Types are visited in the order dta_Param returns them. Each type collects all
                ' stored endpoints with its code, so it can have several rows, for instance one
                ' per mode.
                dtr_Array = dta_Datos.Select("sep_002001 = " & dtr_Row(0).ToString)
                ' Stored rows are copied with all three flags False, so saving leaves them alone
                ' until a loader or an edit changes them.
                If dtr_Array.Length > 0 Then
                    For Each dtr_Rows As DataRow In dtr_Array
                        dtr_Total = dta_Tabla.NewRow
                        ' dtr_Rows indexes follow the SELECT column order: 0 is sep_id, 2 sep_demo
                        ' and 3 sep_endpoi. dtr_Row(0) and dtr_Row(1) are tb2_code and tb2_name.
                        dtr_Total(0) = dtr_Rows(0)
                        dtr_Total(1) = dtr_Row(0)
                        dtr_Total(2) = dtr_Row(1)
                        dtr_Total(3) = dtr_Rows(2)
                        dtr_Total(4) = dtr_Rows(3)
                        dtr_Total("Q_New") = False
                        dtr_Total("Q_Updated") = False
                        dtr_Total("Q_Deleted") = False
                        dta_Tabla.Rows.Add(dtr_Total)
                    Next
                Else
                    ' A type with no stored endpoint at all gets two placeholders, with sep_demo 0
                    ' and 1, so it appears under either mode filter. A type with stored rows for
                    ' only one mode gets no placeholder for the other.
                    dtr_Total = dta_Tabla.NewRow
                    ' The placeholder id is the negated current row count plus one: with three rows
                    ' already in the table, the pair gets sep_id -4 and -5. sep_id is the primary
                    ' key, so every id added must be distinct.
                    dtr_Total(0) = -(dta_Tabla.Rows.Count + 1)
                    dtr_Total(1) = dtr_Row(0)
                    dtr_Total(2) = dtr_Row(1)
                    ' sep_demo 0 is the row shown when RdoModo is 1, according to the filter at
                    ' the end of this method.
                    dtr_Total(3) = 0
                    dtr_Total(4) = String.Empty
                    ' Placeholders start with Q_Updated True, so saving writes them to
                    ' Sys_EndPoint even if their address is left blank.
                    dtr_Total("Q_New") = True
                    dtr_Total("Q_Updated") = True
                    dtr_Total("Q_Deleted") = True
                    dta_Tabla.Rows.Add(dtr_Total)
                    dtr_Total = dta_Tabla.NewRow
                    ' Count has grown by one after the first Add, so this id is one lower than the
                    ' previous placeholder's.
                    dtr_Total(0) = -(dta_Tabla.Rows.Count + 1)
                    dtr_Total(1) = dtr_Row(0)
                    dtr_Total(2) = dtr_Row(1)
                    ' sep_demo 1 pairs with RdoModo 2, the value the default loaders treat as test
                    ' mode.
                    dtr_Total(3) = 1
                    dtr_Total(4) = String.Empty
                    dtr_Total("Q_New") = True
                    dtr_Total("Q_Updated") = True
                    dtr_Total("Q_Deleted") = True
                    dta_Tabla.Rows.Add(dtr_Total)
                End If
            Next

            ' Registering the table in P_Data lets the save event and the loaders find it under
            ' the name TMP_ENDPOINTS.
            P_Data.Tables.Add(dta_Tabla)
            GrdEndPoints.M_GrdReset2(P_Data.Tables("TMP_ENDPOINTS"))
        End If

        ' Se filtran los datos de los endpoints por el modo de comunicaciones
        Dim cText As String = "sep_demo = " & (Me.RdoModo.P_CurrentValue - 1).ToString
        ' The RdoModo value minus one selects the sep_demo shown: value 1 shows rows with sep_demo
        ' 0, and value 2 shows rows with sep_demo 1. All loaders except the Araba one walk this
        ' view, so they only touch rows of the mode on screen.
        P_Data.Tables("TMP_ENDPOINTS").DefaultView.RowFilter = cText

    End Sub

    ''' <summary>
    ''' Evento, al cambiar el modo de comunicación.
    ''' </summary>
    ''' <param name="nValue"></param>
    ''' <remarks></remarks>
    Private Sub RdoModo_E_ControlChange(nValue As Short) Handles RdoModo.E_ControlChange
        ' Once the table exists, this only reapplies the filter, so unsaved edits made under the
        ' other mode stay in the table.
        CargaEndpoints()
    End Sub

    ''' <summary>
    ''' Controlamos si existe ya alguna empresa con Sistema de Información activado. Solamente puede haber uno
    ''' </summary>
    ''' <param name="nValue"></param>
    ''' <remarks></remarks>
    Private Sub RdoModo_E_ControlValid(nValue As Short) Handles RdoModo.E_ControlValid
        ' Counts every row of Sys_Comm with no company condition and takes the first value of the
        ' returned list.
        Dim lst_ALVIRIO As List(Of Object) = (P_Data.M_DBSQLExecReader("select count(*) as n_cnt from Sys_Comm", Nothing))
        If CInt(lst_ALVIRIO(0)) > 0 Then ' Existe ya un ALVIRIO activo.
            ' When rows exist, the new mode stands only if the user answers Yes to question
            ' 1010026. When the count is zero, P_ValidOk is left as it was.
            Me.RdoModo.P_ValidOk = (Pregunta(1010026, New String() {}, P_App.P_ETLanguage) = MsgBoxResult.Yes)
        Else

        End If
        lst_ALVIRIO = Nothing
    End Sub

    Private Sub CmdDefault_E_Click() Handles CmdDefault.E_Click
        If System.Windows.Forms.MessageBox.Show("¿Confirma que desea cargar los Endpoints predeterminados?", Me.P_App.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            ' RdoAgencia values 1 to 5 pick the agency list. Any other value loads nothing, yet
            ' the grid is still refreshed and P_Updated is still set.
            Select Case Me.RdoAgencia.P_CurrentValue
                Case 1
                    CargaEndpointsAEAT()
                Case 2
                    CargaEndpointsNavarra()
                Case 3
                    CargaEndpointsAraba()
                Case 4
                    CargaEndpointsBizkaia()
                Case 5
                    CargaEndpointsGuipuzkoa()
            End Select
            GrdEndPoints.grd_Datos.Refresh()
            ' Sets the base form's P_Updated flag, because the loaders edit the table directly
            ' rather than through the grid controls.
            Me.P_Updated = True
        End If
    End Sub


    ''' <summary>
    ''' Fills sep_endpoi for each row in the current view from a fixed list keyed by tb2_code,
    ''' choosing the test or production address by RdoModo.
    ''' </summary>
    Private Sub CargaEndpointsAEAT()
        Dim lPrueba As Boolean
        Dim cText As String

        ' Mode 2 selects test addresses, which matches the sep_demo 1 rows the view shows in that
        ' mode.
        lPrueba = (RdoModo.P_CurrentValue = 2)

        ' Iterating DefaultView limits the change to rows that pass the filter CargaEndpoints set.
        ' If that filter has been cleared, rows of both modes receive this mode's address.
        For Each drvRow As DataRowView In P_Data.Tables("TMP_ENDPOINTS").DefaultView
            Select Case CInt(drvRow.Item("tb2_code"))
                Case 1
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"
                Case 2
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"
                Case 3
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"
                Case 4
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"
                Case 5
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"
                Case 6
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case 7
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"
                ' Codes 6, 8 and 9 all receive the same address.
                Case 8
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case 9
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                ' Codes outside 1 to 9 have their endpoint cleared to an empty string rather than
                ' left unchanged.
                Case Else
                    cText = String.Empty
            End Select
            drvRow.Item("sep_endpoi") = cText
            ' Q_Updated makes E_OkToSave copy the row even when the address did not change.
            drvRow.Item("Q_Updated") = True
        Next
    End Sub
    ''' <summary>
    ''' Follows the same scheme with the same list for codes 1 to 9, plus code 100, which gets
    ''' addresses of its own.
    ''' </summary>
    Private Sub CargaEndpointsNavarra()
        Dim lPrueba As Boolean
        Dim cText As String

        lPrueba = (RdoModo.P_CurrentValue = 2)

        For Each drvRow As DataRowView In P_Data.Tables("TMP_ENDPOINTS").DefaultView
            Select Case CInt(drvRow.Item("tb2_code"))
                Case 1
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"
                Case 2
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"
                Case 3
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"
                Case 4
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"
                Case 5
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"
                Case 6
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case 7
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"
                Case 8
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case 9
                    If lPrueba Then cText = "https://prewww1.aeat.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                ' Code 100 gets an address only in this loader. The other four clear it to an
                ' empty string.
                Case 100
                    If lPrueba Then cText = "https://siihacienda.navarra.es/ALVIRIO_PRUEBAS.proxy/AlvirioMensajesXsdHandlet.ashx" Else cText = "https://siihacienda.navarra.es/ALVIRIO_PRODUCCION.proxy/AlvirioMensajesXsdHandlet.ashx"
                Case Else
                    cText = String.Empty
            End Select
            drvRow.Item("sep_endpoi") = cText
            drvRow.Item("Q_Updated") = True
        Next
    End Sub

    ''' <summary>
    ''' Follows the same scheme as the other loaders, with its own list for codes 1 to 9.
    ''' </summary>
    Private Sub CargaEndpointsGuipuzkoa()
        Dim lPrueba As Boolean
        Dim cText As String

        lPrueba = (RdoModo.P_CurrentValue = 2)

        For Each drvRow As DataRowView In P_Data.Tables("TMP_ENDPOINTS").DefaultView
            Select Case CInt(drvRow.Item("tb2_code"))
                Case 1
                    If lPrueba Then cText = "https://prep9.gipuzkoa.eus/JBS/HACI/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP" Else cText = "https://alvirio.egoitza.gipuzkoa.eus/JBS/HACI/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"
                Case 2
                    If lPrueba Then cText = "https://prep9.gipuzkoa.eus/JBS/HACI/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP" Else cText = "https://alvirio.egoitza.gipuzkoa.eus/JBS/HACI/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"
                Case 3
                    If lPrueba Then cText = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP" Else cText = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"
                Case 4
                    If lPrueba Then cText = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP" Else cText = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"
                Case 5
                    If lPrueba Then cText = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP" Else cText = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"
                Case 6
                    If lPrueba Then cText = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case 7
                    If lPrueba Then cText = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP" Else cText = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"
                Case 8
                    If lPrueba Then cText = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case 9
                    If lPrueba Then cText = "https://prep9.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://alvirio.egoitza.gipuzkoa.eus/JBS/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case Else
                    cText = String.Empty
            End Select
            drvRow.Item("sep_endpoi") = cText
            drvRow.Item("Q_Updated") = True
        Next
    End Sub
    ''' <summary>
    ''' Follows the same scheme, with its own addresses for codes 1 to 9.
    ''' </summary>
    Private Sub CargaEndpointsBizkaia()
        Dim lPrueba As Boolean
        Dim cText As String

        lPrueba = (RdoModo.P_CurrentValue = 2)

        For Each drvRow As DataRowView In P_Data.Tables("TMP_ENDPOINTS").DefaultView
            Select Case CInt(drvRow.Item("tb2_code"))
                Case 1
                    If lPrueba Then cText = "https://pruapps.bizkaia.eus/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP" Else cText = "https://apps.bizkaia.eus/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"
                Case 2
                    If lPrueba Then cText = "https://pruapps.bizkaia.eus/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP" Else cText = "https://apps.bizkaia.eus/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"
                Case 3
                    If lPrueba Then cText = "https://pruapps.bizkaia.eus/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP" Else cText = "https://apps.bizkaia.eus/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"
                Case 4
                    If lPrueba Then cText = "https://pruapps.bizkaia.eus/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP" Else cText = "https://apps.bizkaia.eus/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"
                Case 5
                    If lPrueba Then cText = "https://pruapps.bizkaia.eus/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP" Else cText = "https://apps.bizkaia.eus/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"
                Case 6
                    If lPrueba Then cText = "https://pruapps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://apps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case 7
                    If lPrueba Then cText = "https://pruapps.bizkaia.eus/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP" Else cText = "https://apps.bizkaia.eus/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"
                Case 8
                    If lPrueba Then cText = "https://pruapps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://apps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case 9
                    If lPrueba Then cText = "https://pruapps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://apps.bizkaia.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case Else
                    cText = String.Empty
            End Select
            drvRow.Item("sep_endpoi") = cText
            drvRow.Item("Q_Updated") = True
        Next
    End Sub

    ''' <summary>
    ''' Follows the same scheme, but rebuilds the mode filter and calls Select on the table. It
    ''' therefore reaches the same rows as the view without depending on the view's current
    ''' RowFilter.
    ''' </summary>
    Private Sub CargaEndpointsAraba()
        Dim lPrueba As Boolean
        Dim cText As String

        lPrueba = (RdoModo.P_CurrentValue = 2)

        Dim cSelect As String = "sep_demo = " & (Me.RdoModo.P_CurrentValue - 1).ToString
        ' The filter text is built the same way as in CargaEndpoints; for example, mode 2 gives
        ' "sep_demo = 1".
        Dim dtrRows() As DataRow = P_Data.Tables("TMP_ENDPOINTS").Select(cSelect)

        For Each drvRow As DataRow In dtrRows
            Select Case CInt(drvRow.Item("tb2_code"))
                Case 1
                    If lPrueba Then cText = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP" Else cText = "https://alvirio.Araba.eus/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP"
                Case 2
                    If lPrueba Then cText = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP" Else cText = "https://alvirio.Araba.eus/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP"
                Case 3
                    If lPrueba Then cText = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP" Else cText = "https://alvirio.Araba.eus/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP"
                Case 4
                    If lPrueba Then cText = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP" Else cText = "https://alvirio.Araba.eus/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP"
                Case 5
                    If lPrueba Then cText = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP" Else cText = "https://alvirio.Araba.eus/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP"
                Case 6
                    If lPrueba Then cText = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://alvirio.Araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case 7
                    If lPrueba Then cText = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP" Else cText = "https://alvirio.Araba.eus/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP"
                Case 8
                    If lPrueba Then cText = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://alvirio.Araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case 9
                    If lPrueba Then cText = "https://pruebas-alvirio.araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP" Else cText = "https://alvirio.Araba.eus/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP"
                Case Else
                    cText = String.Empty
            End Select
            ' Writing through the DataRow changes the table the grid shows, so the refresh after
            ' the call displays the new addresses.
            drvRow.Item("sep_endpoi") = cText
            drvRow.Item("Q_Updated") = True
        Next
    End Sub
End Class
