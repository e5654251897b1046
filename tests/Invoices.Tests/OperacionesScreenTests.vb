Imports Xunit

''' <summary>
''' The Facturas menu's other operations: cash collections, travel agencies, insurance operations,
''' intra-community operations and capital goods. A new record with its required fields typed is
''' saved, marked as not to send from its notices grid, found by its search, opened from it and,
''' where the search offers it, deleted.
''' </summary>
<Collection("Database")>
Public Class OperacionesScreenTests

    ''' <summary>
    ''' Each row names an operation's edit screen, its search screen, its table and the column
    ''' prefix; the prefix builds the SQL column names, e.g. "icm_" &amp; "pencom" gives icm_pencom.
    ''' </summary>
    <Theory>
    <InlineData("Inv_CobroMetalicoEdi", "Inv_CobroMetalicoBus", "Inv_CobroMetalico", "icm_")>
    <InlineData("Inv_AgenciaViajesEdi", "Inv_AgenciaViajesBus", "Inv_AgenciaViajes", "iav_")>
    <InlineData("Inv_OpSeguroEdi", "Inv_OpSeguroBus", "Inv_OpSeguro", "ios_")>
    <InlineData("Inv_OpIntracomEdi", "Inv_OpIntracomBus", "Inv_OpIntracom", "iop_")>
    <InlineData("Inv_BienInversionEdi", "Inv_BienInversionBus", "Inv_BienInversion", "ibi_")>
    Public Sub Operacion_SeGuardaSeMarcaSeEncuentraYSeBorra(cEdi As String, cBus As String, cTabla As String, cPfx As String)
        ' "O" plus the first 12 of the 32 hex digits of a GUID in "N" format gives each run its
        ' own number in the shared database.
        Dim cNumero = "O" & Guid.NewGuid.ToString("N").Substring(0, 12)
        Using s As New Screens
            ' The screen is opened by name and cast to ET_F_Edit for P_DBId and Close; DoEvents
            ' lets it load, and Check fails the test on any exception that reached the message
            ' loop.
            Dim oEdi = CType(s.Main.M_App_DoForm(cEdi, "CyriNex"), QuaneDex.ET_F_Edit)
            Application.DoEvents()
            s.Check()
            ' Only controls flagged P_NoSaveIfEmpty are filled; the list is taken before any value
            ' is set.
            For Each oCtl In M_Controles(oEdi).OfType(Of TormeLio.ET_C_BaseControl).Where(Function(c) c.P_NoSaveIfEmpty).ToList
                Dim o As Object = oCtl
                ' Select Case True takes the first Case that holds, so the two named text-box
                ' cases must stay above the general text-box case; o is Object, so M_SetValue
                ' binds late to the control's overload.
                Select Case True
                    Case TypeOf o Is TormeLio.ET_C_Date : o.M_SetValue(New Date(2024, 6, 1))
                    Case TypeOf o Is TormeLio.ET_C_DBTextBoxExtended : o.M_SetValue(64)
                    Case TypeOf o Is TormeLio.ET_C_TextBox AndAlso oCtl.Name = "TxtFacturaNumero" : o.M_SetValue(cNumero)
                    Case TypeOf o Is TormeLio.ET_C_TextBox AndAlso oCtl.Name.EndsWith("Nif") : o.M_SetValue("B12345674")
                    Case TypeOf o Is TormeLio.ET_C_TextBox : o.M_SetValue("Nombre de pruebas")
                    Case Else : o.M_SetValue(1)
                End Select
                ' Events raised by the value run before the next control is filled.
                Application.DoEvents()
            Next
            ' A capital good is one per invoice and good: a good of its own (the new one has no invoice).
            If cEdi = "Inv_BienInversionEdi" Then Screens.Teclea(oEdi, "TxtBienIdentificacion", cNumero)
            ' On a failed save, the collected message-box texts become the assertion message.
            Assert.True(s.Guarda(), s.Texto)
            ' This id drives every later query, search, open and delete.
            Dim nId = oEdi.P_DBId

            Dim oGrid = Screens.Ctl(Of TormeLio.ET_C_GridCmd)(oEdi, "GrdComm")
            ' The notices grid's btNewCancel button, then a save; the two queries below check its
            ' result on Inv_Comm and on the record.
            Screens.Ctl(Of ToolStrip)(oGrid, "ToolStrip1").Items("btNewCancel").PerformClick()
            Application.DoEvents()
            s.Check()
            Assert.True(s.Guarda(), s.Texto)
            Dim oData = Database.NewData()
            ' Newest communication first, with ifm_id breaking ties on equal creation time; (0) is
            ' the first column of the first row read.
            Assert.Equal(9, CInt(oData.M_DBSQLExecReader("select ifm_001001 from Inv_Comm where ifm_ifx_id = @id order by ifm_dat_cr desc, ifm_id desc", {Database.P("@id", nId)})(0)))
            Assert.Equal(0, CInt(oData.M_DBSQLExecReader("select " & cPfx & "pencom from " & cTabla & " where " & cPfx & "id = @id", {Database.P("@id", nId)})(0)))
            oEdi.Close()

            ' P_AssemblyName is set before searching so that the search opens its edit screens
            ' from CyriNex.
            Dim oBus = CType(s.Main.M_App_DoForm(cBus, "CyriNex", 1), QuaneDex.ET_F_MultiSearch)
            oBus.P_AssemblyName = "CyriNex"
            oBus.bt_Search.PerformClick()
            Application.DoEvents()
            s.Check()
            ' The first result column holds the id; Contains is used because an unfiltered search
            ' also returns other records.
            Assert.Contains(nId, oBus.P_ResultForm.P_TmpTable.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
            oBus.M_Open(nId)
            s.Check()
            ' M_Open leaves the opened edit screen as the active MDI child.
            Assert.Equal(nId, CType(s.Main.ActiveMdiChild, QuaneDex.ET_F_Edit).P_DBId)
            s.Main.ActiveMdiChild.Close()

            ' When the search offers no delete, the record stays in its table.
            If oBus.P_EnabledDelete Then
                oBus.M_Delete(nId)
                s.Check()
                Assert.Equal(0, CInt(oData.M_DBSQLExecReader("select count(*) from " & cTabla & " where " & cPfx & "id = @id", {Database.P("@id", nId)})(0)))
                Assert.Equal(0, CInt(oData.M_DBSQLExecReader("select count(*) from Inv_Comm where ifm_ifx_id = @id", {Database.P("@id", nId)})(0)))
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Depth-first walk yielding each control before its children; it does not descend into
    ''' ET_C_BaseControl, so inner parts of those controls are never returned, while panels and tab
    ''' pages are searched.
    ''' </summary>
    Private Shared Iterator Function M_Controles(oPadre As Control) As IEnumerable(Of Control)
        For Each oCtl As Control In oPadre.Controls
            Yield oCtl
            If Not TypeOf oCtl Is TormeLio.ET_C_BaseControl Then
                For Each oHijo In M_Controles(oCtl)
                    Yield oHijo
                Next
            End If
        Next
    End Function

End Class
