''' <summary>
''' When E_GetSQL is raised, builds the query for the active company's Sys_Comm rows with their type
''' name, adding one filter for each checkbox set to 1.
''' </summary>
Public Class Com_ProcesoBus

  Sub New()
    MyBase.New()
    'Esta llamada es exigida por el diseñador.
    Me.InitializeComponent()

  End Sub

  Private Sub Com_ProcesoBus_E_GetSQL() Handles MyBase.E_GetSQL
    Me.P_SQL = "select scm_id, scm_dat_cr, scm_csv, tb2_name from Sys_Comm" & _
               " Inner join Sys_Tab2 on Sys_Comm.scm_002001 = Sys_Tab2.tb2_code and Sys_Tab2.tb2_tb1_id = 2001 and Sys_Comm.scm_acy_id = " & P_App.P_EmpresaActiva.ToString

    If Me.chk_TipoEnvio.P_CurrentValue = 1 Then
      Me.P_SQL &= " and Sys_Comm.scm_002001 = " & CStr(Me.TipoEnvio.P_CurrentValue)
    End If

    If Me.chk_NumeroCsv.P_CurrentValue = 1 Then
      ' Single quotes are removed so the typed value cannot end the quoted literal early.
      Me.P_SQL &= " and Sys_Comm.scm_csv = '" & CStr(Me.NumeroCsv.P_CurrentValue).Replace("'", "") & "'"
    End If

    If Me.chk_FechaProcesoDesde.P_CurrentValue = 1 Then
      Me.P_SQL &= " and Sys_Comm.scm_dat_cr >= " & BrisaNex.BrisaNex.M_DtoC(Me.FechaProcesoDesde.P_CurrentValue)
    End If

    If Me.chk_FechaProcesoHasta.P_CurrentValue = 1 Then
      ' Adding one day and using strict less-than includes all of the end day: an end of day 5
      ' keeps rows before midnight of day 6.
      Me.P_SQL &= " and Sys_Comm.scm_dat_cr < " & BrisaNex.BrisaNex.M_DtoC(Me.FechaProcesoHasta.P_CurrentValue.AddDays(1))
    End If

  End Sub
  
End Class
