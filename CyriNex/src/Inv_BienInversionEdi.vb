' Edit form for one asset record, bound to the first row of the form's data table. When a new
' record is loaded, the handler stamps the active company on the row and, if given an invoice id
' and kind, copies that invoice's issuer and date fields into it. The row is then wrapped in a
' BienInversion object, which the save handler uses to do the actual save. The save path therefore
' depends on the load handler having created that object.
Imports System.Data.SqlClient
Imports QuaneDex.ET_Glb
Imports CyriNexClass.Facturas

Partial Public Class Inv_BienInversionEdi
    Inherits QuaneDex.ET_F_Edit

    Friend WithEvents TxtBienProrrata As TormeLio.ET_C_TextBox
    Friend WithEvents LblBienProrrata As TormeLio.ET_C_Label
    Friend WithEvents ChkPendienteEnviar As TormeLio.ET_C_CheckBox
    Friend WithEvents ChkConErrores As TormeLio.ET_C_CheckBox
    Friend WithEvents LblIncidencias As TormeLio.ET_C_Label
    Friend WithEvents TxtIncidencias As TormeLio.ET_C_EditBox
    Friend WithEvents LblPartesComunicacion As TormeLio.ET_C_Label
    Friend WithEvents GrdComm As TormeLio.ET_C_GridCmd
    Friend WithEvents TxtBienIdentificacion As TormeLio.ET_C_TextBox
    Friend WithEvents LblBienIdentificacion As TormeLio.ET_C_Label
    Friend WithEvents TxtBienFechaInicio As TormeLio.ET_C_Date
    Friend WithEvents LblBienFechaInicio As TormeLio.ET_C_Label
    Friend WithEvents LblBienRegularizacionAnual As TormeLio.ET_C_Label
    Friend WithEvents TxtBienRegularizacionAnual As TormeLio.ET_C_TextBox
    Friend WithEvents LblBienEntrega As TormeLio.ET_C_Label
    Friend WithEvents TxtBienEntrega As TormeLio.ET_C_TextBox
    Friend WithEvents LblBienRegularizacionEfectuada As TormeLio.ET_C_Label
    Friend WithEvents TxtBienRegularizacionEfectuada As TormeLio.ET_C_TextBox
    Friend WithEvents TxtFacturaNumero As TormeLio.ET_C_TextBox
    Friend WithEvents TxtFacturaFecha As TormeLio.ET_C_Date
    Friend WithEvents LblFacturaFecha As TormeLio.ET_C_Label
    Friend WithEvents LblFacturaNumero As TormeLio.ET_C_Label
    Friend WithEvents TxtEmisorNif As TormeLio.ET_C_TextBox
    Friend WithEvents TxtReceptorRepresentante As TormeLio.ET_C_TextBox
    Friend WithEvents LblReceptorRepresentante As TormeLio.ET_C_Label
    Friend WithEvents LblEmisorTipoDocumentoEx As TormeLio.ET_C_Label
    Friend WithEvents CboEmisorTipoDocumentoEx As TormeLio.ET_C_CboDb
    Friend WithEvents LblEmisorPais As TormeLio.ET_C_Label
    Friend WithEvents TxtEmisorPais As TormeLio.ET_C_DBTextBoxExtended
    Friend WithEvents LblEmisorNif As TormeLio.ET_C_Label
    Friend WithEvents TxtFacturaEmisorNombre As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents CmdFacturaOpen As TormeLio.ET_C_Button
    Friend WithEvents TxtEntidadSucedidaNombre As TormeLio.ET_C_TextBox
    Friend WithEvents LblEntidadSucedidaNif As TormeLio.ET_C_Label
    Friend WithEvents TxtEntidadSucedidaNif As TormeLio.ET_C_TextBox
    Friend WithEvents LblEntidadSucedidaNombre As TormeLio.ET_C_Label
    Friend WithEvents TxtRefExterna As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents TxtNumRegistroAcuerdoFacturacion As TormeLio.ET_C_TextBox
    Friend WithEvents LblNumRegistroAcuerdoFacturacion As TormeLio.ET_C_Label

    ''' <summary>
    ''' Wraps Rows(0) of P_DbTable. It is rebuilt on every load, for new and existing records alike.
    ''' </summary>
    Public WithEvents P_BienInversion As BienInversion

#Region " Events "

    ''' <summary>
    ''' Fills defaults only for new records. Existing rows are passed straight to the BienInversion
    ''' constructor.
    ''' </summary>
    Private Sub Inv_BienInversionEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
        Dim row As DataRow
        If P_IsNew Then
            ' Expects the new-record row to already exist at index 0.
            row = P_Data.Tables(P_DbTable).Rows(0)
            row.Item("ibi_acy_id") = P_App.P_EmpresaActiva
            ' P_Parameters(0) holds the source invoice id and P_Parameters(1) its kind: 1 for
            ' issued, 2 for received. With no id, only the company is set.
            If Not String.IsNullOrEmpty(P_Parameters(0)) Then
                If CInt(P_Parameters(1)) = 1 Then   ' emitidas
                    ' Reader values come back by position, so items 0 to 5 must stay in the
                    ' select's column order. The issuer name comes from the company's acy_name,
                    ' not from an invoice column.
                    Dim lst = P_Data.M_DBSQLExecReader("select ife_eminum, ife_eminif, acy_name, ife_ge1_em, ife_std_em, ife_facdat from Inv_Emitida Inner join Acc_Company on ife_acy_id = acy_id and ife_id = @ife_id", New SqlParameter() {New SqlParameter("@ife_id", P_Parameters(0))})
                    ' If no invoice matches, the row gets no invoice link and no invoice fields.
                    If lst.Count > 0 Then
                        ' The link uses the id parameter, not a value read back from the query.
                        row.Item("ibi_ifx_id") = CInt(P_Parameters(0))
                        row.Item("ibi_eminum") = lst.Item(0)
                        row.Item("ibi_eminif") = lst.Item(1)
                        row.Item("ibi_eminom") = lst.Item(2)
                        row.Item("ibi_ge1_em") = lst.Item(3)
                        row.Item("ibi_std_em") = lst.Item(4)
                        row.Item("ibi_facdat") = lst.Item(5)
                    End If
                    lst = Nothing
                ElseIf CInt(P_Parameters(1)) = 2 Then   ' recibidas
                    Dim lst = P_Data.M_DBSQLExecReader("select ifr_eminum, ifr_eminif, ifr_eminom, ifr_ge1_em, ifr_std_em, ifr_facdat from Inv_Recibida Inner join Acc_Company on ifr_acy_id = acy_id and ifr_id = @ifr_id", New SqlParameter() {New SqlParameter("@ifr_id", P_Parameters(0))})
                    If lst.Count > 0 Then
                        row.Item("ibi_ifx_id") = CInt(P_Parameters(0))
                        row.Item("ibi_eminum") = lst.Item(0)
                        row.Item("ibi_eminif") = lst.Item(1)
                        row.Item("ibi_eminom") = lst.Item(2)
                        row.Item("ibi_ge1_em") = lst.Item(3)
                        row.Item("ibi_std_em") = lst.Item(4)
                        row.Item("ibi_facdat") = lst.Item(5)
                    End If
                    lst = Nothing
                End If
            End If
        End If
        P_BienInversion = New BienInversion(P_Data, P_Data.Tables(P_DbTable).Rows(0))
    End Sub

    Private Sub Inv_BienInversionEdi_E_SetUp() Handles Me.E_SetUp
        ' Loads the communication records before the controls are refreshed.
        CargaRegistroComm()
        ' Poner estilos a los campos
        TxtIncidencias.P_StaticForeColor = Color.Red
        ' Refreshes all controls with no specific sender once the styles are in place.
        E_RefreshControls(Nothing)
        ' Sets both ActiveControl and focus, so editing starts on the invoice number.
        ActiveControl = TxtFacturaNumero
        TxtFacturaNumero.Focus()
    End Sub

    Private Sub Inv_BienInversionEdi_E_OkToSave() Handles Me.E_OkToSave
        ' Whether the form may save is decided entirely by the result of BienInversion.M_Save.
        P_OkToSave = P_BienInversion.M_Save
    End Sub

#End Region

End Class
