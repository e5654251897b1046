''' <summary>
''' Shows SQL received as the first form parameter in an editable, scrollable box. Ejecutar runs the
''' box's current text and browses the result, and Cerrar disposes the form.
''' </summary>
Public Class DW_ShowSQL
  
  Private Sub DW_ShowSQL_E_SetUp() Handles Me.E_SetUp
    With Me.txt_SQL
      With .TextBox
        .Multiline = True
        .ScrollBars = ScrollBars.Vertical
      End With

      .M_SetValue(Me.P_Parameters(0), False)
    End With
  End Sub

  Private Sub cmd_Cerrar_E_Click() Handles cmd_Cerrar.E_Click
    Me.Dispose()
  End Sub

  Private Sub cmd_Ejecutar_E_Click() Handles cmd_Ejecutar.E_Click
    Me.P_App.M_BarMessage("Buscando datos ...")

    Dim cSQL As String = Me.txt_SQL.M_GetValue.ToString

    ' Exec, browse and close must all use the same GRD_EJECUTAR name.
    Me.M_DBSQLExec(cSQL, "GRD_EJECUTAR", False, True, Nothing)

    Me.M_DBBrowse("GRD_EJECUTAR")

    Me.M_DBClose("GRD_EJECUTAR")

    Me.P_App.M_BarMessage(String.Empty)
  End Sub

End Class
