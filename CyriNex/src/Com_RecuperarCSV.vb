Public Class Com_RecuperarCSV
   Dim dtGrid As DataTable
   Dim dtSysComm As DataTable
   Dim dtInvComm As DataTable

   Dim dtConsulta As DataTable

   Private Sub Com_RecuperarCSV_E_SetUp() Handles Me.E_SetUp
      ' Must run first: the loop below adds rows to dtGrid, which is only created here.
      CreaCursorGrid()

      ' idEstCon Estado de ConsultaAeat
      Dim idEstCon As Integer = CInt(P_Parameters(0))

      ' IdComm Parametro optional de llamada desde Estado comunicación
      Dim IdComm As Integer
      ' IdComm stays 0 when the parameter is empty or not numeric, and 0 means every submission in
      ' the status.
      If Not String.IsNullOrEmpty(P_Parameters(2)) Then Integer.TryParse(P_Parameters(2), IdComm)

      ' Leo Comunicaciones del estado pasado como parametro que no tienen el CSV informado
      Dim sSql As String = "select scm_id, scm_dat_cr from Sys_Comm where scm_csv = '' and scm_002001 = " & idEstCon.ToString
      If IdComm > 0 Then sSql &= " and scm_id = " & IdComm.ToString
      dtSysComm = P_Data.M_DBSQLExec(sSql, "TMP_SYSCOMM")

      ' Recupero las Facturas no eliminadas asociadas a las comunicaciones del estado pasado como parametro y que no tienen el CSV informado
      sSql = "select ifm_scm_id, ifm_ifx_id from Inv_Comm Inner join Sys_Comm on Inv_Comm.ifm_scm_id = Sys_Comm.scm_id and scm_csv = '' and scm_002001 = " & idEstCon.ToString
      ' Same submission filter as the first query, so every invoice row belongs to a listed
      ' submission.
      If IdComm > 0 Then sSql &= " and scm_id = " & IdComm.ToString
      dtInvComm = P_Data.M_DBSQLExec(sSql, "TMP_INVCOMM")

      ' en el caso de venir de Estado comunicacion ya tengo dtConsulta recuperado
      If IdComm = 0 Then
         dtConsulta = CType(My.Forms._WinMain.P_EspecialParametes(0), DataTable)
      End If

      For Each row As DataRow In dtSysComm.Rows
         Dim nRow As DataRow = dtGrid.NewRow
         nRow.Item("scm_id") = row(0)
         nRow.Item("marca") = False
         nRow.Item("scm_csv") = String.Empty
         nRow.Item("scm_dat_cr") = row.Item("scm_dat_cr")
         nRow.Item("cuantos_aeat") = 0
         ' Los registros de la consulta a la agencia que son de este envío, y su CSV.
         If dtConsulta IsNot Nothing Then
            For Each rowInv As DataRow In dtInvComm.Select("ifm_scm_id = " & CStr(row(0)))
               For Each rowAeat As DataRow In dtConsulta.Select("id = " & CStr(rowInv("ifm_ifx_id")))
                  nRow.Item("cuantos_aeat") = CInt(nRow.Item("cuantos_aeat")) + 1
                  If Not IsDBNull(rowAeat("aeatCSV")) Then nRow.Item("scm_csv") = rowAeat("aeatCSV")
               Next
            Next
         End If

         ' Linked invoice count, e.g. three Inv_Comm rows with ifm_scm_id 7 give 3; none gives 0.
         nRow.Item("cuantos_prog") = dtInvComm.Select("ifm_scm_id = " & CStr(row(0))).Count
         dtGrid.Rows.Add(nRow)
      Next
      CargaGrid()
   End Sub

   ' Guardar: los envíos marcados toman el CSV que la agencia da en la consulta.
   Private Sub Com_RecuperarCSV_E_OkToSave() Handles Me.E_OkToSave
      For Each row As DataRow In dtGrid.Select("marca = true and scm_csv <> ''")
         If Not P_Data.M_DBSQLWrite("update Sys_Comm set scm_csv = @locsv where scm_id = @loid",
                                    {New SqlClient.SqlParameter("locsv", row("scm_csv")), New SqlClient.SqlParameter("loid", row("scm_id"))}) Then
            P_OkToSave = P_Data.P_ErrorDescription
            Return
         End If
      Next
   End Sub

   Private Sub CreaCursorGrid()
      dtGrid = New DataTable("TMP_DATOS")
      With dtGrid.Columns
         .Add("scm_id", GetType(Integer))
         .Add("marca", GetType(Boolean))
         .Add("scm_csv", GetType(String))
         .Add("scm_dat_cr", GetType(DateTime))
         .Add("cuantos_aeat", GetType(Integer))
         .Add("cuantos_prog", GetType(Integer))
      End With
   End Sub
   Private Sub CargaGrid()
      GrdDatos.M_GrdReset2(dtGrid)
   End Sub

End Class
