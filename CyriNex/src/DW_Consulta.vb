' Collects the filters for a data-warehouse report query and launches the report form. On setup,
' the available options are loaded from DW_OptGroup/DW_Options into a two-level tree whose node
' keys encode the group order and the option id. Selecting a node sets P_CubeId, switches the
' date, year and month controls on or off from that option's flags, and relabels the date-type
' radio. Date intervals, years and month boxes are checked and gated as they change. On OK, a
' WHERE fragment is built on the option's date column and passed to DW_Cube together with the cube
' id, the saved format id held in P_CubeCfg and the invoice-state flag.
Imports ET_Sys
Imports QuaneDex
Imports ET_SysCfg
Imports TormeLio
Partial Public Class DW_Consulta
    Inherits ET_F_BaseClass

    ''' <summary>
    ''' Id of the saved format configuration chosen for the current option; 0 means none. It is set
    ''' by txt_Config validation, LoadSettings, M_SetCubeCfg and the clear button, and is passed to
    ''' DW_Cube.
    ''' </summary>
    Private _CubeCfg As Integer
    Public Property P_CubeCfg() As Integer
        Get
            Return _CubeCfg
        End Get
        Set(ByVal nValue As Integer)
            _CubeCfg = nValue
        End Set
    End Property
    ''' <summary>
    ''' dwo_id of the selected tree option, or 0 when a group node is selected. It drives
    ''' GetNombreCampoFechaFiltro and the DW_OPTIONS lookup in cmd_Ok_E_Click.
    ''' </summary>
    Private _CubeId As Integer
    Public Property P_CubeId() As Integer
        Get
            Return _CubeId
        End Get
        Set(ByVal nValue As Integer)
            _CubeId = nValue
        End Set
    End Property
#Region " Initialize Form "
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Each of the twelve month handlers works the same way: checking a month turns the master
    ''' months box on. RefreshControls then turns the master box off and clears it if no month
    ''' remains checked.
    ''' </summary>
    Private Sub Chk_1_E_ControlChange(ByVal nValue As Integer) Handles Chk_1.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub
    Private Sub Chk_2_E_ControlChange(nValue As Integer) Handles Chk_2.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub
    Private Sub Chk_3_E_ControlChange(nValue As Integer) Handles Chk_3.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub
    Private Sub Chk_4_E_ControlChange(nValue As Integer) Handles Chk_4.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub
    Private Sub Chk_5_E_ControlChange(nValue As Integer) Handles Chk_5.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub
    Private Sub Chk_6_E_ControlChange(nValue As Integer) Handles Chk_6.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub
    Private Sub Chk_7_E_ControlChange(nValue As Integer) Handles Chk_7.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub
    Private Sub Chk_8_E_ControlChange(nValue As Integer) Handles Chk_8.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub
    Private Sub Chk_9_E_ControlChange(nValue As Integer) Handles Chk_9.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub
    Private Sub Chk_10_E_ControlChange(nValue As Integer) Handles Chk_10.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub
    Private Sub Chk_11_E_ControlChange(nValue As Integer) Handles Chk_11.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub
    Private Sub Chk_12_E_ControlChange(nValue As Integer) Handles Chk_12.E_ControlChange
        If nValue = 1 Then
            chk_Meses.P_Enabled = True
            chk_Meses.M_SetValue(1, False)
        End If
        RefreshControls()
    End Sub

    ''' <summary>
    ''' Runs once when the form is set up. It sets default date intervals, applies the control
    ''' gating, then builds the option tree. The tree selection at the end raises AfterSelect, which
    ''' configures the controls for the first option.
    ''' </summary>
    Private Sub DW_Consulta_E_SetUp() Handles MyBase.E_SetUp

        Dim cSql As String
        Dim oData As DataTable
        Dim oNode As TreeNode = Nothing
        Dim oCfg As New ET_UsrCfg
        Dim nOrderGrupoAnt As Integer
        Dim nOrderGrupo As Integer
        Dim nIdInforme As Integer
        Dim cNombreInforme As String
        Dim cGrupoInforme As String
        Dim cKey As String


        ' Interval 1 runs from the first of the current month to today. Interval 2 is the same
        ' span one year back: if today is day 15 of month M in year Y, it runs from day 1 of M in
        ' Y-1 to day 15 of M in Y-1. Only interval 1 starts checked.
        txt_Desde1.M_SetValue(New Date(Date.Today.Year, Date.Today.Month, 1), False)
        txt_Hasta1.M_SetValue(Today, False)
        txt_Desde2.M_SetValue(New Date(Date.Today.Year - 1, Date.Today.Month, 1), False)
        txt_Hasta2.M_SetValue(Today.AddMonths(-12), False)
        chk_Intervalo1.M_SetValue(1, False)
        chk_Intervalo2.M_SetValue(0, False)

        ' Applies the years and months gating to these defaults before any option is selected.
        RefreshControls()

        'Define Grupos para menú - lee dwOptions ordenado por dwg_order y dwo_name
        cSql = "select dwg_order,dwg_name,DW_Options.*  " _
         & "from DW_OptGroup,DW_Options " _
         & "where dwo_dwg_id=dwg_id " _
         & "order by dwg_order,dwo_name"

        ' Later code reads a table named DW_OPTIONS from P_Data, so the table name given here must
        ' stay in step with those lookups.
        oData = M_DBSQLExec(cSql, "DW_OPTIONS", False, True, Nothing)

        With trv_Opciones
            .Nodes.Clear()
            .BeginUpdate()
            ' Construye los nodos principales.
            nOrderGrupoAnt = -1
            ' The query is an inner join ordered by dwg_order, so all options of a group arrive
            ' together. A new group node is opened whenever the order value changes. The first row
            ' always differs from the -1 sentinel, so oNode is set before any child is added.
            For i As Integer = 0 To oData.Rows.Count - 1
                With oData.Rows(i)
                    nOrderGrupo = .Item("dwg_order")
                    nIdInforme = .Item("dwo_id")
                    cNombreInforme = .Item("dwo_name").ToString.Trim
                    cGrupoInforme = .Item("dwg_name").ToString.Trim
                End With

                If nOrderGrupo <> nOrderGrupoAnt Then
                    nOrderGrupoAnt = nOrderGrupo
                    ' Group keys have the form N_ + two-digit order + _000. For example, order 3
                    ' gives N_03_000. AfterSelect parses fixed positions, so orders must stay
                    ' between 0 and 99.
                    cKey = Trim(nOrderGrupoAnt.ToString)
                    If Len(cKey) = 1 Then cKey = "0" & cKey
                    cKey = "N_" & cKey & "_" & "000"
                    oNode = .Nodes.Add(cKey, cGrupoInforme)
                End If

                cKey = Trim(nOrderGrupoAnt.ToString)
                If Len(cKey) = 1 Then cKey = "0" & cKey
                ' Option keys have the form N_ + two-digit order + _ + dwo_id. For example, order
                ' 3 and id 17 give N_03_17.
                cKey = "N_" & cKey & "_" & nIdInforme.ToString
                ' Every group node receives a child in the same iteration that creates it, so
                ' whenever the tree has nodes, Nodes(0).Nodes(0) exists for the initial selection.
                oNode.Nodes.Add(cKey, cNombreInforme)

            Next

            'select node
            If .Nodes.Count > 0 Then


                ' Muestra todos los nodos
                .Nodes(0).ExpandAll()

                'Y selecciona el primer nodo con el primer informe
                .SelectedNode = .Nodes(0).Nodes(0)
            Else

                MessageBox.Show( _
                    "No se encontró definido ningún grupo de informes o informe.Contacte con el administrador.", _
                    P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            .EndUpdate()

        End With


        ' Gives the tree keyboard focus so the user can move between options straight away.
        ActiveControl = trv_Opciones
        trv_Opciones.Focus()

    End Sub
#End Region

#Region " Eventos Formulario "
    ''' <summary>
    ''' Gating rules for the years and months boxes. The years box can only be used when text has
    ''' been typed. The master months box is enabled only when at least one month is checked.
    ''' </summary>
    Private Sub RefreshControls()
        If String.IsNullOrEmpty(txt_Annos.TextBox.Text) Then
            chk_Annos.M_SetValue(0, False)
            chk_Annos.P_Enabled = False
        Else
            chk_Annos.P_Enabled = True
        End If

        ' The expression reduces to "any of Chk_1..Chk_12 is checked". Otherwise the master box is
        ' cleared before it is disabled, so a disabled box never stays checked.
        If Not (Chk_1.CheckBox.Checked = False AndAlso Chk_2.CheckBox.Checked = False AndAlso
            Chk_3.M_GetValue <> 1 AndAlso
            Chk_4.M_GetValue <> 1 AndAlso
            Chk_5.M_GetValue <> 1 AndAlso
            Chk_6.M_GetValue <> 1 AndAlso
            Chk_7.M_GetValue <> 1 AndAlso
            Chk_8.M_GetValue <> 1 AndAlso
            Chk_9.M_GetValue <> 1 AndAlso
            Chk_10.M_GetValue <> 1 AndAlso
            Chk_11.M_GetValue <> 1) OrElse Chk_12.M_GetValue = 1 Then
            chk_Meses.P_Enabled = True
        Else
            chk_Meses.M_SetValue(0, False)
            chk_Meses.P_Enabled = False
        End If


    End Sub


    ''' <summary>
    ''' Reacts to a tree selection. It sets the title, P_CubeId, the OK and config controls, the
    ''' date-type radio and the per-option control gating.
    ''' </summary>
    Private Sub trv_Opciones_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trv_Opciones.AfterSelect

        'SELECT INFORME INDICADO
        ' EN ACCOUNT ADD A INFORME

        Dim cKey As String = trv_Opciones.SelectedNode.Name
        ' Parses the key built in the setup handler. For N_03_17, Substring(2,2) gives 03, so
        ' nOrder is 3, and Substring(5) gives 17. A group key N_03_000 yields 0.
        Dim nOrder As Integer = cKey.Substring(2, 2)
        Dim nInforme As Integer = cKey.Substring(5)
        Dim oRows() As DataRow
        Dim oRow As DataRow
        Dim cGrupoLbl As String
        Dim cInformeLbl As String

        cGrupoLbl = String.Empty
        ' The group label is taken from the first DW_OPTIONS row with that order; every row of the
        ' group carries the same dwg_name from the join.
        oRows = CType(P_Data, DataSet).Tables("DW_OPTIONS") _
            .Select("dwg_order = " & nOrder.ToString)
        If oRows.Count > 0 Then
            oRow = oRows.ElementAt(0)
            cGrupoLbl = CStr(oRow("dwg_name")).Trim.ToUpper
        End If

        cInformeLbl = String.Empty
        ' A group node has option id 0. It blocks running the query and choosing a format, and it
        ' clears P_CubeId.
        If nInforme = 0 Then
            cmd_Ok.Enabled = False
            txt_Config.M_SetValue(0, False)
            txt_Config.P_Enabled = False
            cmd_Buscar.P_Enabled = False
            P_CubeId = 0
        Else
            cmd_Ok.Enabled = True
            txt_Config.P_Enabled = True
            cmd_Buscar.P_Enabled = True
            P_CubeId = nInforme
            cInformeLbl = " - " & trv_Opciones.SelectedNode.Text.ToUpper
        End If
        ' The invoice-state box is enabled only for options 1 to 4.
        ChkEstadoFactura.P_Enabled = Array.IndexOf({1, 2, 3, 4}, nInforme) > -1
        lbl_Titulo.Text = cGrupoLbl & cInformeLbl

        ' The radio labels are set before ActivaListas so both follow the same nInforme.
        SetRdoFiltroFechas(nInforme)
        ActivaListas()
    End Sub

    ''' <summary>
    ''' Enables the year, month and date-interval controls from the selected option's DW_OPTIONS
    ''' flags. Unless lRespetarConfigFormato is True, it also resets the format selection.
    ''' </summary>
    Private Sub ActivaListas(Optional lRespetarConfigFormato As Boolean = False)

        Dim cKey As String = trv_Opciones.SelectedNode.Name
        Dim nInforme As Integer = cKey.Substring(5)


        ' Clears the chosen format and limits the format lookup to configurations of this option
        ' through dwc_dwo_id.
        If Not lRespetarConfigFormato Then
            P_CubeCfg = 0
            With txt_Config
                .M_SetValue(0, False)
                .P_SourceFilter = "dwc_dwo_id = " & nInforme.ToString
            End With
        End If


        'Recorro DW_Options para ver si el dwo_id de la línea actual es el cubo correcto
        'En cuyo caso, leo el campo dwo_yea (informes con selección de años)
        Dim nHayAnnos As Integer
        Dim nHayFechas As Integer
        Dim nHayClie As Integer
        Dim nHayPrvd As Integer
        Dim nHayCom As Integer
        Dim nHayMoneda As Integer

        With CType(P_Data, DataSet).Tables("DW_OPTIONS")
            nHayAnnos = 0
            nHayFechas = 0
            nHayClie = 0
            nHayPrvd = 0
            nHayCom = 0
            nHayMoneda = 0
            ' Flags stay 0 when no row matches, as for a group node, which disables every gated
            ' control below.
            For i As Integer = 0 To .Rows.Count - 1
                If CType(.Rows(i)("dwo_id"), Integer).Equals(nInforme) Then
                    With .Rows(i)
                        nHayAnnos = .Item("dwo_yea")
                        nHayFechas = .Item("dwo_dat")
                        nHayClie = .Item("dwo_cli")
                        nHayPrvd = .Item("dwo_pvd")
                        nHayCom = .Item("dwo_com")
                        nHayMoneda = .Item("dwo_mon")
                    End With
                    Exit For
                End If
            Next
        End With
        'Si no requiere Años deshabilito los controles.
        If nHayAnnos = 0 Then
            chk_Annos.P_Enabled = False
            txt_Annos.P_Enabled = False
        Else
            chk_Annos.P_Enabled = True
            txt_Annos.P_Enabled = True
        End If

        'Meses
        If nHayMoneda = 0 Then
            ' Month controls are switched by the dwo_mon column of the option.
            chk_Meses.P_Enabled = False
            Chk_1.P_Enabled = False
            Chk_2.P_Enabled = False
            Chk_3.P_Enabled = False
            Chk_4.P_Enabled = False
            Chk_5.P_Enabled = False
            Chk_6.P_Enabled = False
            Chk_7.P_Enabled = False
            Chk_8.P_Enabled = False
            Chk_9.P_Enabled = False
            Chk_10.P_Enabled = False
            Chk_11.P_Enabled = False
            Chk_12.P_Enabled = False
        Else
            chk_Meses.P_Enabled = True
            Chk_1.P_Enabled = True
            Chk_2.P_Enabled = True
            Chk_3.P_Enabled = True
            Chk_4.P_Enabled = True
            Chk_5.P_Enabled = True
            Chk_6.P_Enabled = True
            Chk_7.P_Enabled = True
            Chk_8.P_Enabled = True
            Chk_9.P_Enabled = True
            Chk_10.P_Enabled = True
            Chk_11.P_Enabled = True
            Chk_12.P_Enabled = True
        End If


        'Si no requiere fechas deshabilito los 2 intervalos
        If nHayFechas = 0 Then
            ' With dwo_dat equal to 0, both intervals and their four date boxes are disabled.
            chk_Intervalo1.P_Enabled = False
            chk_Intervalo2.P_Enabled = False
            chk_Intervalo1.P_Enabled = False
            chk_Intervalo2.P_Enabled = False
            txt_Desde1.P_Enabled = False
            txt_Desde2.P_Enabled = False
            txt_Hasta1.P_Enabled = False
            txt_Hasta2.P_Enabled = False
        Else
            chk_Intervalo1.P_Enabled = True
            chk_Intervalo2.P_Enabled = True
            chk_Intervalo1.P_Enabled = True
            chk_Intervalo2.P_Enabled = True
            txt_Desde1.P_Enabled = True
            txt_Desde2.P_Enabled = True
            txt_Hasta1.P_Enabled = True
            txt_Hasta2.P_Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Relabels the date-type radio by option: 1, 2 and 100 get two choices, 3, 4 and 101 get
    ''' three, and any other value gets one blank entry. The radio is disabled when nOpcion is 0.
    ''' These values must match the cases in GetNombreCampoFechaFiltro.
    ''' </summary>
    Private Sub SetRdoFiltroFechas(ByVal nOpcion As Integer)
        RdoTipoFecha.Enabled = nOpcion > 0

        Dim aText As String()
        Select Case nOpcion
            Case 1, 2, 100
                aText = {"Fª Factura", "Fª Operación"}
            Case 3, 4, 101
                aText = {"Fª Registro", "Fª Operación", "Fª Expedicion"}
            Case Else
                aText = {""}
        End Select
        RdoTipoFecha.P_Text = aText
        ' Resets to the first choice whenever the option changes, so a stale value 3 never reaches
        ' an option that offers only two choices.
        RdoTipoFecha.M_SetValue(1, False)
        RdoTipoFecha.M_InitializeControl()
    End Sub
    Private Sub lst_Cia_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        GetFiltro(1)
    End Sub
    Private Sub lst_Cli_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        GetFiltro(2)
    End Sub
    Private Sub lst_Pvd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        GetFiltro(3)
    End Sub

    ''' <summary>
    ''' Opens the DW_ConsultaFlt modal form, passing nFiltro: 1 from the company list, 2 from
    ''' clients, 3 from providers.
    ''' </summary>
    Private Sub GetFiltro(nFiltro As Integer)
        P_App.M_App_DoModalForm("DW_ConsultaFlt", "", nFiltro, "", "", "", "", "", "", "", _
                                               "", "", "")


    End Sub
    Public Sub RefreshList(nList As Integer)
        With CType(P_Data, DataSet).Tables(nList - 1)
            Dim lst As ListBox = Nothing
            Dim chk As ET_C_CheckBox = Nothing
            Dim i As Integer
            lst.Items.Clear()
            For i = 0 To .Rows.Count - 1
                lst.Items.Add(.Rows(i).Item(1))
            Next
            If .Rows.Count = 0 Then
                chk.P_Enabled = True
                chk.M_SetValue(0, False)
                chk.P_Enabled = False
            Else
                chk.P_Enabled = True
                chk.M_SetValue(1, False)
            End If
        End With
    End Sub

    'Asegurarse de que el intervalo de fechas períodos sea coherente 
    '-estar contenido en este ejercicio
    '-desde <= Hasta
    Private Sub txt_Desde1_E_ControlValid(ByVal dValue As Date) Handles txt_Desde1.E_ControlValid
        Dim nIntervalo As Integer = 1
        RefreshFechas(nIntervalo)
    End Sub
    Private Sub txt_Desde2_E_ControlValid(ByVal dValue As Date) Handles txt_Desde2.E_ControlValid
        Dim nIntervalo As Integer = 2
        RefreshFechas(nIntervalo)
    End Sub
    Private Sub txt_Hasta1_E_ControlChange(ByVal cValue As Object) Handles txt_Hasta1.E_ControlChange
        Dim nIntervalo As Integer = 1
        RefreshFechas(nIntervalo)
    End Sub
    Private Sub txt_Hasta2_E_ControlValid(ByVal dValue As Date) Handles txt_Hasta2.E_ControlValid
        Dim nIntervalo As Integer = 2
        RefreshFechas(nIntervalo)
    End Sub
    ''' <summary>
    ''' An interval stays usable only if both years lie between 2000 and the current year and Desde
    ''' is not later than Hasta. Otherwise its checkbox is cleared and disabled until the dates are
    ''' corrected.
    ''' </summary>
    Private Sub RefreshFechas(ByRef nIntervalo As Integer)
        Dim nAñoDesde As Integer
        Dim nAñoHasta As Integer
        Dim nAñoActual As Integer

        nAñoActual = Date.Today.Year
        If nIntervalo = 1 Then
            nAñoDesde = txt_Desde1.M_GetValue.Year
            nAñoHasta = txt_Hasta1.M_GetValue.Year
            ' For example, with the current year Y, Desde in Y and Hasta in Y-1 fails the Desde >
            ' Hasta test. Hasta in 1999 fails the lower bound.
            If nAñoDesde < 2000 OrElse nAñoDesde > nAñoActual _
            OrElse nAñoHasta < 2000 OrElse nAñoHasta > nAñoActual _
            OrElse txt_Desde1.M_GetValue > txt_Hasta1.M_GetValue Then
                chk_Intervalo1.M_SetValue(0, False)
                chk_Intervalo1.P_Enabled = False
            Else
                chk_Intervalo1.M_SetValue(1, False)
                chk_Intervalo1.P_Enabled = True
            End If
        Else
            nAñoDesde = txt_Desde2.M_GetValue.Year
            nAñoHasta = txt_Hasta2.M_GetValue.Year
            If nAñoDesde < 2000 OrElse nAñoDesde > nAñoActual _
            OrElse nAñoHasta < 2000 OrElse nAñoHasta > nAñoActual _
            OrElse txt_Desde2.M_GetValue > txt_Hasta2.M_GetValue Then
                chk_Intervalo2.M_SetValue(0, False)
                chk_Intervalo2.P_Enabled = False
            Else
                chk_Intervalo2.M_SetValue(1, False)
                chk_Intervalo2.P_Enabled = True
            End If
        End If

        ' Repaints both interval boxes and the form so the changed state shows immediately.
        chk_Intervalo1.Refresh()
        chk_Intervalo2.Refresh()
        Me.Refresh()
    End Sub

    'Asegurarse de que el campo Años sólo impute años realmente tecleados
    'Y que además estén dentro de un rango del 2000 al Año de la fecha del servidor
    'También tiene que estar seleccionado el checkBox de años
    Private Sub txt_Annos_E_ControlValid(ByRef oValue As Object, ByRef cValueOld As String, oSender As TormeLio.ET_C_TextBox) Handles txt_Annos.E_ControlValid
        ' Validates the years text as comma-separated four-digit years from 2000 to the current
        ' year. Any bad character or token shows message 100, sets P_ValidOk to False and exits.
        ' On success, the years box is checked.
        Dim nCarU As Integer
        Dim nCarUP1 As Integer
        Dim i As Integer
        Dim j As Integer
        Dim aAnnos(1) As Integer
        Dim nAªI As Integer
        Dim [cChar] As String
        Dim nAChar As Integer
        Dim nAñoActual As Integer
        Dim cValue As String
        Dim cText As String

        cValue = oValue.ToString
        nAñoActual = Date.Today.Year
        If Not String.IsNullOrEmpty(cValue) Then
            nCarU = cValue.Length
            For i = 0 To nCarU - 1
                [cChar] = cValue.Chars(i)
                ' Only digits, commas and spaces are accepted at this stage.
                If [cChar].Equals(",") OrElse [cChar].Equals(" ") OrElse Char.IsDigit([cChar], 0) Then
                Else
                    Pregunta(100, {}, P_App.P_ETLanguage)
                    txt_Annos.P_ValidOk = False
                    Exit Sub
                End If
            Next

            'compruebo si acaba en coma y si no la incluyo....
            cValue = cValue.Replace(" ", String.Empty)
            cText = cValue

            nCarU = cText.Length
            nCarUP1 = nCarU - 1
            ' A comma and then a space are appended so the last year ends with a separator. For
            ' example, "2021, 2019" becomes "2021,2019," and then "2021,2019, ".
            If Not cText.Substring(nCarUP1, 1) = "," Then
                cText = cText & ","
            End If
            cText = cText & Space(1)

            'almacena los años en un array para poder hacer la revisión final
            nAªI = 0
            Do
                ' Each pass cuts the text at the next comma. "2021,2019, " yields 2021, then 2019,
                ' leaving " ", which has no comma and ends the loop.
                nCarU = cText.IndexOf(",")
                If nCarU < 0 Then
                    Exit Do
                End If
                [cChar] = cText.Substring(0, nCarU)
                cText = cText.Substring(nCarU + 1)
                ' Empty tokens from doubled commas, as in "2021,,2019", have length 0 and are
                ' rejected here, as are tokens that are not four characters long.
                If [cChar].Length <> 4 Then
                    Pregunta(100, {}, P_App.P_ETLanguage)
                    txt_Annos.P_ValidOk = False
                    Exit Sub
                End If

                'El contenido tiene que ser un año de cuatro cifras
                For j = 0 To 3
                    If Char.IsDigit([cChar], j) Then
                    Else
                        Pregunta(100, {}, P_App.P_ETLanguage)
                        txt_Annos.P_ValidOk = False
                        Exit Sub
                    End If
                Next

                nAChar = CInt([cChar])
                ' The range is checked against the local clock's year.
                If nAChar < 2000 OrElse nAChar > nAñoActual Then
                    Pregunta(100, {}, P_App.P_ETLanguage)
                    txt_Annos.P_ValidOk = False
                    Exit Sub
                Else
                    ' Resizing to exactly nAªI+1 elements drops the second preset slot when only
                    ' one year is entered, so no stray 0 is sorted in.
                    ReDim Preserve aAnnos(nAªI)
                    aAnnos(nAªI) = nAChar
                End If

                nAªI = nAªI + 1
            Loop

            ' Years are sorted ascending and joined. For example, 2021 and 2019 give "2019,2021".
            Array.Sort(aAnnos)

            cValue = String.Empty
            For j = 0 To nAªI - 1
                cValue &= aAnnos(j).ToString
                If j < nAªI - 1 Then cValue &= ","
            Next

            chk_Annos.P_Enabled = True
            chk_Annos.M_SetValue(1, False)
        End If


        RefreshControls()

    End Sub
#End Region

#Region "Configuración Formatos Usuarios"


    ''' <summary>
    ''' Selects saved format nId in the config box and records it as the current format.
    ''' </summary>
    Public Sub LoadSettings(ByVal nId As Integer)
        txt_Config.M_SetValue(nId, False)
        P_CubeCfg = nId
    End Sub
    ''' <summary>
    ''' Returns the column to filter dates on. The choice depends on the cube id and the date-type
    ''' radio, for example cube 3 with choice 3 gives ifr_facdex. Any other combination returns
    ''' cRaiz unchanged, which is the option's dwo_root.
    ''' </summary>
    Private Function GetNombreCampoFechaFiltro(cRaiz As String) As String
        Select Case P_CubeId
            Case 1, 2, 100  'Facturas
                Select Case CInt(RdoTipoFecha.P_CurrentValue)
                    Case 1  'Fecha Factura
                        cRaiz = "ife_facdat"
                    Case 2  'Fecha operación
                        cRaiz = "ife_facope"
                End Select
            Case 3, 4, 101  'Iva Registro
                Select Case CInt(RdoTipoFecha.P_CurrentValue)
                    Case 1  'Fecha Registro
                        cRaiz = "ifr_facdat"
                    Case 2  'Fecha operación
                        cRaiz = "ifr_facope"
                    Case 3  'Fecha expedición
                        cRaiz = "ifr_facdex"
                End Select
        End Select
        GetNombreCampoFechaFiltro = cRaiz
    End Function
#End Region

#Region "Ejecución Consulta y Controles "

    ''' <summary>
    ''' Builds the WHERE fragment and opens DW_Cube. The date column is resolved first, because its
    ''' three-letter prefix also names the company column.
    ''' </summary>
    Private Sub cmd_Ok_E_Click() Handles cmd_Ok.E_Click
        Dim cSql As String
        Dim cSql2 As String
        Dim cSql3 As String
        Dim cSql4 As String
        Dim cListaMeses As String

        Dim oChkMes As ET_C_CheckBox = Nothing

        Dim oDWCube__ As DataTable = CType(P_Data, DataSet).Tables("DW_OPTIONS")

        'Obtengo la columna Fa Fact
        cSql4 = String.Empty
        ' The option's own dwo_root is used only when exactly one DW_OPTIONS row matches P_CubeId.
        Dim aFilter() As DataRow = oDWCube__.Select("dwo_id = " & P_CubeId.ToString)
        If aFilter.Count = 1 Then
            cSql4 = aFilter.ElementAt(0)("dwo_root").ToString.Trim
        End If

        cSql4 = GetNombreCampoFechaFiltro(cSql4)


        ' The prefix of the date column picks the company column. For example, ife_facdat with
        ' active company 5 gives "ife_acy_id = 5".
        cSql = cSql4.Substring(0, 3) & "_acy_id" & " = " & P_App.P_EmpresaActiva.ToString

        'Filtro de fechas facturas
        Dim dDesdeFact As Date
        Dim dHastaFact As Date
        If chk_Intervalo1.M_GetValue = 1 Then
            dDesdeFact = txt_Desde1.M_GetValue
            dHastaFact = txt_Hasta1.M_GetValue
            ' Each interval is half-open on the day after Hasta, so the whole Hasta day is
            ' included even when the column holds a time. Dates are written as yyyyMMdd literals.
            cSql2 = " (" & cSql4 & " >= '" & dDesdeFact.ToString("yyyyMMdd")
            cSql2 &= "' and " & cSql4 & " < '" & dHastaFact.AddDays(1) _
                .ToString("yyyyMMdd") & "')"
        Else
            cSql2 = String.Empty
        End If

        'Filtro de fechas registros Iva
        Dim dDesdeReg As Date
        Dim dHastaReg As Date
        If chk_Intervalo2.M_GetValue = 1 Then
            dDesdeReg = txt_Desde2.M_GetValue
            dHastaReg = txt_Hasta2.M_GetValue
            cSql3 = " (" & cSql4 & " >= '" & dDesdeReg.ToString("yyyyMMdd")
            cSql3 &= "' and " & cSql4 & " < '" & dHastaReg.AddDays(1) _
                .ToString("yyyyMMdd") & "')"
        Else
            cSql3 = String.Empty
        End If

        ' When both intervals are active, a row qualifies if it falls in either interval. A single
        ' active interval is simply ANDed.
        If Not String.IsNullOrEmpty(cSql2) AndAlso Not String.IsNullOrEmpty(cSql3) Then
            cSql &= " and (" & cSql2 & " or " & cSql3 & ")"
        Else
            If Not String.IsNullOrEmpty(cSql2) Then
                cSql &= " and " & cSql2
            ElseIf Not String.IsNullOrEmpty(cSql3) Then
                cSql &= " and " & cSql3
            End If
        End If

        'filtro por qué años
        If chk_Annos.M_GetValue = 1 Then
            ' The years text is inserted as an IN list; its content comes from the years
            ' validation above.
            cSql &= " and year(" & cSql4 & ") in (" & txt_Annos.M_GetValue.ToString & ")"
        End If

        'filtro por meses
        cListaMeses = String.Empty
        If chk_Meses.M_GetValue = 1 Then

            ' Maps loop index i to box Chk_(i+1) and collects month numbers. For example, Chk_1
            ' and Chk_3 give "1,3," and then, after the trailing comma is stripped, "month(col) in
            ' (1,3)".
            For i As Integer = 0 To 11

                Select Case i
                    Case 0
                        oChkMes = Chk_1
                    Case 1
                        oChkMes = Chk_2
                    Case 2
                        oChkMes = Chk_3
                    Case 3
                        oChkMes = Chk_4
                    Case 4
                        oChkMes = Chk_5
                    Case 5
                        oChkMes = Chk_6
                    Case 6
                        oChkMes = Chk_7
                    Case 7
                        oChkMes = Chk_8
                    Case 8
                        oChkMes = Chk_9
                    Case 9
                        oChkMes = Chk_10
                    Case 10
                        oChkMes = Chk_11
                    Case 11
                        oChkMes = Chk_12
                End Select
                If oChkMes.M_GetValue = 1 Then
                    cListaMeses &= (i + 1).ToString & ","
                End If
            Next

            If Not String.IsNullOrEmpty(cListaMeses) Then
                cListaMeses = cListaMeses.Substring(0, cListaMeses.Length - 1)
                cSql &= " and month(" & cSql4 & ") in (" & cListaMeses & ")"
            End If

        End If

        Dim cChkFactura As String
        ' The invoice-state choice is passed to DW_Cube as the text "1" or "0".
        If ChkEstadoFactura.P_CurrentValue = 1 Then
            cChkFactura = "1"
        Else
            cChkFactura = "0"
        End If

        ' Arguments passed to DW_Cube: the cube id, the WHERE fragment, the format id as text, the
        ' date column and the invoice-state flag.
        P_App.M_App_DoForm("DW_Cube", "", P_CubeId, cSql, P_CubeCfg.ToString, cSql4, cChkFactura, "", "", "", _
                               "", "", "")

    End Sub

    ''' <summary>
    ''' Joins the trimmed first column of every row of table cTable with commas. For example, rows 4
    ''' and 9 give "4,9". An empty table gives an empty string.
    ''' </summary>
    Private Function CargaListaIds(cTable As String) As String
        Dim cIds As String = ""
        With CType(P_Data, DataSet).Tables(cTable)
            For i As Integer = 0 To .Rows.Count - 1
                cIds &= .Rows(i).Item(0).ToString.Trim & ","
            Next i
            If cIds <> "" Then cIds = cIds.Substring(0, cIds.Length - 1)
        End With
        CargaListaIds = cIds
    End Function


    Private Sub cmd_Cancelar_E_Click() Handles cmd_Cancelar.E_Click
        ' Closes the form by disposing it.
        MyBase.Dispose()
    End Sub

    Private Sub cmd_Load_E_Click() Handles cmd_Load.E_Click

    End Sub

    Private Sub cmd_Save_E_Click() Handles cmd_Save.E_Click

    End Sub

    Private Sub cmd_Limpiar_E_Click() Handles cmd_Limpiar.E_Click
        With txt_Config
            ' Clears the chosen format and narrows the lookup filter to dwc_dwo_id=0 and
            ' dwc_orig=0.
            .P_SourceFilter = "dwc_dwo_id=0 and dwc_orig=0"
            .M_SetValue(0, False)
            P_CubeCfg = 0
        End With

    End Sub

    Private Sub cmd_Buscar_E_Click() Handles cmd_Buscar.E_Click
        ' Opens the DW_CubeLoadCfg modal form with no parameters.
        P_App.M_App_DoModalForm("DW_CubeLoadCfg", "", 0, "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Keeps P_CubeCfg in step with the format the user picks in the config box.
    ''' </summary>
    Private Sub txt_Config_E_ControlValid1(nValue As Integer, cValue As String) Handles txt_Config.E_ControlValid
        P_CubeCfg = nValue
    End Sub
    ''' <summary>
    ''' Sets the current format to nId. On a delete, it acts only if nId is the current format, and
    ''' then resets to 0. For example, with current format 7, deleting 5 changes nothing, while
    ''' deleting 7 leaves no format selected.
    ''' </summary>
    Public Sub M_SetCubeCfg(ByVal nId As Integer, Optional ByVal lIsDelete As Boolean = False)

        If Not lIsDelete OrElse (lIsDelete AndAlso P_CubeCfg = nId) Then
            'reset control: el borrado deja el control sin formato
            If lIsDelete Then nId = 0
            P_CubeCfg = nId 'el evento valid del control almacena el dato en la variable local
            txt_Config.M_SetValue(nId, False)
        End If

    End Sub
    ''' <summary>
    ''' Returns the currently selected format id, where 0 means none.
    ''' </summary>
    Public Function M_GetCubeCfg() As Integer
        M_GetCubeCfg = P_CubeCfg
    End Function

    Private Sub Chk_1_E_ControlChange(nValue As Short) Handles Chk_1.E_ControlChange

    End Sub
#End Region


End Class
