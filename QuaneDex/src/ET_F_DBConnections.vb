' Edits a table of database connection entries held by an ETConenctionsCfg object, which setup
' creates and whose table it passes to the grid. Choosing a folder that contains a file named like
' the running executable passes that folder to CargaFichero and enables Save, Add and Delete. Add
' and Delete change only the in-memory table. Save writes to the chosen path and closes the form
' only on success.
Imports System.IO
Imports TormeLio
Imports ET_SysCfg
Imports BrisaNex
Imports C1.Win.C1FlexGrid


Public Class ET_F_DBConnections
    Inherits ET_F_BaseClass

    Private oETConenctionsCfg As ETConenctionsCfg

    Private Sub DB_Conexiones_E_SetUp() Handles Me.E_SetUp
        oETConenctionsCfg = New ETConenctionsCfg
        With oETConenctionsCfg
            GrdConexiones.M_GrdReset2(.dtGrdConexiones)
        End With
    End Sub

    Private Sub CmdSeek_E_Click() Handles CmdSeek.E_Click

        Dim FolDial As New FolderBrowserDialog
        Dim strAux, strFile As String

        If FolDial.ShowDialog = Windows.Forms.DialogResult.OK Then
            strAux = FolDial.SelectedPath
            FolDial = Nothing
            ' The separator is added so the executable's file name can be appended directly; for
            ' example, C:\Apps becomes C:\Apps\.
            If Not strAux.EndsWith("\") Then
                strAux = strAux & "\"
            End If
            strFile = strAux & System.IO.Path.GetFileName(Application.ExecutablePath)
            ' Only a folder holding a file with the executable's name is accepted; only then are
            ' the editing buttons enabled.
            If File.Exists(strFile) Then
                TxtPath.M_SetValue(strAux, False)
                oETConenctionsCfg.CargaFichero(strAux, False)
                CmdSave.P_Enabled = True
                CmdAdd.P_Enabled = True
                CmdDelete.P_Enabled = True
            Else
                MessageBox.Show("La ruta no es correcta. No existe el nombre raiz. " & strFile, P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End If

    End Sub

    Private Sub CmdDelete_E_Click() Handles CmdDelete.E_Click

        Dim drRows() As DataRow
        Dim intId As Integer

        ' A selected id of zero is treated as no selection.
        If GrdConexiones.P_SelectedId = 0 Then Return

        If MessageBox.Show("¿Confirma que desea eliminar el registro seleccionado?", P_App.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            intId = GrdConexiones.P_SelectedId
            drRows = oETConenctionsCfg.dtGrdConexiones.Select("id = " & intId.ToString)
            ' The row is removed only when exactly one row matches the id.
            If drRows.Length = 1 Then
                oETConenctionsCfg.dtGrdConexiones.Rows.Remove(drRows(0))
            End If
        End If

    End Sub

    Private Sub CmdAdd_E_Click() Handles CmdAdd.E_Click

        Dim drRow As DataRow

        drRow = oETConenctionsCfg.dtGrdConexiones.NewRow
        Dim intId As Integer = 1
        ' Finds the smallest unused positive id; with ids 1, 2 and 4 present, the loop stops at 3.
        Do
            If oETConenctionsCfg.dtGrdConexiones.Select("id = " & intId.ToString).Length = 0 Then
                Exit Do
            End If
            intId += 1
        Loop
        drRow(0) = intId
        oETConenctionsCfg.dtGrdConexiones.Rows.Add(drRow)
        GrdConexiones.grd_Datos.RowSel = GrdConexiones.grd_Datos.Rows.Count - 1
    End Sub

    Private Sub CmdSave_E_Click() Handles CmdSave.E_Click
        Dim StrPath As String = CStr(TxtPath.P_CurrentValue).TrimEnd()

        ' On failure, the error description is shown and the form stays open with its edits.
        If oETConenctionsCfg.SaveFile(StrPath) Then
            Close()
        Else
            MessageBox.Show(oETConenctionsCfg.P_ErrorDescription, P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving, so in-memory edits are not written.
    ''' </summary>
    Private Sub CmdCancel_E_Click() Handles CmdCancel.E_Click
        Close()
    End Sub

End Class
