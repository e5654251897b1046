' Handles the events of an editing form for the Sys_Tab2 detail rows of the header record
' identified by P_DBId. Set-up loads the rows with a positive tb2_code, sorted by code when
' tb1_order is 1 and by name otherwise, then configures the grid. Before saving, new rows are
' numbered. After saving, the application reloads its table data, and activating the window
' refreshes the grid.
Namespace ET_Sys
Public Class Sys_Tab_Edi

    '-------------------------------------------------------
    '       PROGRAMACION DE EVENTOS DEL FORMULARIO
    '-------------------------------------------------------

    Private Sub Sys_Tab_Edi_E_DataHasBeenSaved() Handles Me.E_DataHasBeenSaved
        P_App.M_CargaTab2()
    End Sub

    Private Sub Sys_Tab_Edi_E_OkToSave() Handles Me.E_OkToSave
        Dim dt As DataTable = CType(Me.P_Data, DataSet).Tables("Sys_Tab2")

        'correción para asignar el tb2_code
        Dim nIdAnt As Integer = -1
        Dim nId As Integer
        With dt
            ' The first pass finds the highest tb2_code below 800, so codes 3, 7 and 900 give 7
            ' and new rows get 8, 9 and so on.
            For i = 0 To .Rows.Count - 1
                nId = .Rows(i).Item("tb2_code")
                If nId > nIdAnt AndAlso nId < 800 Then
                    nIdAnt = .Rows(i).Item("tb2_code")
                End If
            Next
            For i = 0 To .Rows.Count - 1
                ' Only rows that were added and not deleted receive a code, so a new row that was
                ' then deleted keeps its old value.
                If .Rows(i).Item("Q_New") And Not .Rows(i).Item("Q_Deleted") Then
                    nIdAnt += 1
                    .Rows(i).Item("tb2_code") = nIdAnt
                End If
            Next
        End With
        '---------------------------------------
    End Sub

    Private Sub Sys_Tab_Edi_E_SetUp() Handles Me.E_SetUp
        Dim myFilter As String = "tb2_tb1_id = " & P_DBId.ToString & " and tb2_code > 0"
        Dim dr As DataRow = CType(Me.P_Data, DataSet).Tables(0).Rows(0)
        Dim nOrder As Integer = dr("tb1_order")

        'Modificación 28-05-13
        Dim nEdit As Integer = dr("tb1_edit")
        If nOrder = 1 Then
            'ordenada por código
            myFilter = myFilter & " order by tb2_code"
        Else
            'ordenada alfabéticamente
            myFilter = myFilter & " order by tb2_name"
        End If

        Me.M_DBCreate("Sys_Tab2", myFilter)
        grd_Elementos.M_GrdReset("SYS_TAB2")
        dr = CType(Me.P_Data, DataSet).Tables(Me.P_DbTable).Rows(0)
        If Not String.IsNullOrEmpty(dr("tb1_form").ToString.Trim) Then
            grd_Elementos.P_EditForm = dr("tb1_form").ToString.Trim

            'modificación 13-10-2015
            Dim Appname As String = Process.GetCurrentProcess.ProcessName
            If Appname.Contains(".") Then
                ' Keeps only the part of the process name before the first dot, so App.vshost
                ' becomes App. That name is passed to the grid as the edit form's assembly.
                Appname = Appname.Substring(0, Appname.IndexOf("."))
            End If
            grd_Elementos.P_EditFormAssembly = Appname
        End If

        dr = Nothing

        ' A tb1_edit value of 0 stops the grid from adding rows.
        If nEdit = 0 Then grd_Elementos.P_EnabledNew = False
    End Sub

    Private Sub Sys_Tab_Edi_E_WndActivated(ByVal nWindowState As Integer) Handles Me.E_WndActivated
        grd_Elementos.M_GrdRefresh(Nothing)
    End Sub
End Class
End Namespace
