' Backs a company edit form whose single data row holds a colour, a certificate password and a
' certificate serial number. On set-up the row fills the controls and the current user's
' certificate store is searched for the stored serial, then the change flags are cleared. Control
' events set those flags, and at save time only flagged values are written back, each marking the
' row with Q_Updated. Saving can also clear the default mark on every other company, or be stopped
' if the user declines.
Imports System.Data.SqlClient
Imports System.Security.Cryptography.X509Certificates
Imports CyriNexClass

Public Class Acc_CompanyEdi
    Dim lCambioColor As Boolean
    Dim lCambioContrasena As Boolean
    Dim lCambioCertificado As Boolean
    Dim numeroSerieCertificado As String

    ''' <summary>
    ''' Colours are reapplied across the application only after a save in which the colour picker
    ''' changed.
    ''' </summary>
    Private Sub Acc_CompanyEdi_E_DataHasBeenSaved() Handles Me.E_DataHasBeenSaved
        If lCambioColor Then
            P_App.M_App_SetColors()
        End If
    End Sub

    Private Sub Acc_Company_E_SetUp() Handles Me.E_SetUp
        With P_Data.Tables(0).Rows(0)
            ' The colour is stored as a Win32 integer and converted back with ToWin32 when saved.
            ctn_Color.BackColor = ColorTranslator.FromWin32(.Item("acy_color"))
            TxtContrasena.P_IgnoreUpdates = True
            Dim bytes As Byte() = Convert.FromBase64String(.Item("acy_cerpas").ToString())
            TxtContrasena.M_SetValue(System.Text.Encoding.Default.GetString(bytes), True)
            TxtContrasena.P_IgnoreUpdates = False
            ' Loading the password counts as no change, so it is only rewritten if the user edits
            ' it afterwards.
            lCambioContrasena = False

            'certificado
            Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
            ' OpenExistingOnly opens the personal store only if it already exists, rather than
            ' creating it.
            store.Open(OpenFlags.OpenExistingOnly)
            Dim collection = store.Certificates
            ' The last argument is False, so expired or otherwise invalid certificates still match
            ' the stored serial number.
            Dim collection2 = collection.Find(X509FindType.FindBySerialNumber, .Item("acy_cerdig"), False)

            If collection2.Count <> 0 Then
                Dim cert As X509Certificate2 = collection2(0)
                TxtCertificado.P_IgnoreUpdates = True
                TxtCertificado.M_SetValue(cert.Subject, True)
                TxtCertificado.P_IgnoreUpdates = False
                ' If no certificate matches, the box stays empty and the flag keeps its previous
                ' value.
                lCambioCertificado = False
            End If
            store.Close()
        End With
        TxtContrasena.TextBox.PasswordChar = "*"

    End Sub

    Private Sub Acc_Company_E_OkToSave() Handles Me.E_OkToSave
        If lCambioColor Then
            With P_Data.Tables(0).Rows(0)
                .Item("acy_color") = ColorTranslator.ToWin32(ctn_Color.BackColor)
                .Item("Q_Updated") = True
            End With
        End If

        If lCambioContrasena Then
            With P_Data.Tables(0).Rows(0)
                ' TrimEnd with an empty array strips trailing white space before the password is
                ' passed to CYRINEXClass_EncryptPass.
                .Item("acy_cerpas") = CYRINEXClass_EncryptPass(TxtContrasena.M_GetValue.ToString.TrimEnd({}))
                .Item("Q_Updated") = True
            End With
        End If

        If lCambioCertificado Then
            With P_Data.Tables(0).Rows(0)
                ' The serial comes from the last certificate picked with Btn_BuscarCertificado.
                .Item("acy_cerdig") = numeroSerieCertificado
                .Item("Q_Updated") = True
            End With
        End If

        If ChkPredeterminada.P_CurrentValue = 1 Then
            ' Other companies already marked as default are looked up, excluding this record by
            ' P_DBId.
            Dim lAux As List(Of Object) = P_Data.M_DBSQLExecReader("select acy_id from Acc_Company where acy_predet = 1 and acy_id <> @acy_id", New SqlParameter() {New SqlParameter("@acy_id", P_DBId)})
            If lAux.Count > 0 Then
                If Pregunta(1010011, {}, P_App.P_ETLanguage) = MsgBoxResult.Yes Then
                    P_Data.M_DBSQLWrite("update Acc_Company set acy_predet = 0 where acy_id <> @acy_id", New SqlParameter() {New SqlParameter("@acy_id", P_DBId)})
                Else
                    ' Declining the question cancels the whole save, including the values set
                    ' above.
                    P_StopSave = True
                End If
            End If
            lAux = Nothing
        End If
    End Sub

    Private Sub TxtNif_E_ControlValid(ByRef oValue As Object, ByRef cValue As String, oSender As TormeLio.ET_C_TextBox) Handles TxtNif.E_ControlValid
        Dim ETSys As New ET_System.ET_System
        ' When the number fails the check, answering No marks the field invalid, and any other
        ' answer accepts it as typed.
        If Not ETSys.ET_Sys_ValVatNumber(cValue, 64) Then
            If Pregunta(6, Nothing, P_App.P_ETLanguage) = MsgBoxResult.No Then
                TxtNif.P_ValidOk = False
                Exit Sub
            End If
        End If
    End Sub

    Private Sub Btn_Buscar_Click() Handles Btn_BuscarFichero.E_Click
        Dim ofd As New OpenFileDialog With {
            .Title = "Buscar certificado",
            .Filter = "Certificado (*.pfx*)|*.pfx*|Todo|*.*",
            .Multiselect = False,
            .RestoreDirectory = True
         }

        If ofd.ShowDialog = DialogResult.OK Then
            TxtFichero.M_SetValue(ofd.FileName, False)
        End If
    End Sub

    Private Sub Btn_BuscarCertificado_E_Click() Handles Btn_BuscarCertificado.E_Click

        Dim certificate As X509Certificate2

        certificate = CYRINEXClass_SelectCertificate(Me.Handle)

        If certificate Is Nothing Then
        Else
            TxtCertificado.M_SetValue(certificate.Subject, False)
            ' Kept until save, where it is stored only if the certificate text changed.
            numeroSerieCertificado = certificate.SerialNumber
        End If

    End Sub

    Private Sub TxtContrasena_E_ControlChange(oValue As Object) Handles TxtContrasena.E_ControlChange
        If lCambioContrasena = False Then
            lCambioContrasena = True
        End If
    End Sub

    Private Sub TxtCertificado_E_TextChange(cValue As String) Handles TxtCertificado.E_TextChange
        If lCambioCertificado = False Then
            lCambioCertificado = True
        End If
    End Sub

    Private Sub CmdTextPass_E_Click() Handles CmdTextPass.E_Click
        Dim ErrorMessage As String
        ErrorMessage = String.Empty
        ' Loads the chosen file with the typed password, so success or ErrorMessage shows whether
        ' the pair works.
        Dim Certificate As X509Certificate2 = CYRINEXClass_GetCertificateFromFile(TxtFichero.P_CurrentValue.ToString, TxtContrasena.P_CurrentValue.ToString, False, ErrorMessage)

        If Certificate IsNot Nothing Then
            Pregunta(1010013, {}, P_App.P_ETLanguage)
        Else
            Pregunta(1010014, {ErrorMessage}, P_App.P_ETLanguage)
        End If
    End Sub

    Private Sub ctn_Color_E_ControlChanged() Handles ctn_Color.E_ControlChanged
        lCambioColor = True
    End Sub


    Private Sub CmdValidarCae_E_Click() Handles CmdValidarCae.E_Click
        Dim iErrorCode As Integer = ValidaNifExtranjero(TxtNif.M_GetValue.ToString, TxtCodigoActivacion.M_GetValue.ToString)
        Dim iMSGId As Integer
        ' Any code outside 0 to 4 leaves iMSGId at 0 when it is passed to Pregunta.
        Select Case iErrorCode
            Case 4 : iMSGId = 1010016
            Case 3 : iMSGId = 1010017
            Case 1, 2 : iMSGId = 1010018
            Case 0 : iMSGId = 1010019
        End Select

        Pregunta(iMSGId, {}, P_App.P_ETLanguage)
    End Sub
End Class
