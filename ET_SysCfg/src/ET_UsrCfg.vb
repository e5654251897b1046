''' <summary>
''' Configuration of the user running the application: who it is (Sys_User) and the colours of
''' the screens. Forms keep one each (P_UsrCgf), the main window the session's one.
''' </summary>
Public Class ET_UsrCfg

    ''' <summary>
    ''' Database access used only by M_UsrCfgInit; it is Nothing after the parameterless
    ''' constructor, and the call then throws inside the Try and returns 4.
    ''' </summary>
    Public Property P_Data As BrisaNex.BrisaNex
    Public Property P_UsrId As Integer
    Public Property P_UsrName As String = String.Empty
    Public Property P_UsrFullName As String = String.Empty

    ''' <summary>
    ''' These system colours stay in force whenever M_UsrCfgInit returns 1, 2 or 3, or fails before
    ''' the first colour line.
    ''' </summary>
    Public Property P_ColorBCBut As Color = SystemColors.Control
    Public Property P_ColorBCDis As Color = SystemColors.Control
    Public Property P_ColorBCFrm As Color = SystemColors.Control
    Public Property P_ColorBCLbl As Color = SystemColors.Control
    Public Property P_ColorBCMan As Color = SystemColors.Info
    Public Property P_ColorBCScr As Color = SystemColors.AppWorkspace
    Public Property P_ColorBCTxt As Color = SystemColors.Window
    Public Property P_ColorFCBut As Color = SystemColors.ControlText
    Public Property P_ColorFCDis As Color = SystemColors.GrayText
    Public Property P_ColorFCLbl As Color = SystemColors.ControlText
    Public Property P_ColorFCMan As Color = SystemColors.InfoText
    Public Property P_ColorFCTxt As Color = SystemColors.WindowText
    ''' <summary>
    ''' Neither flat combo box setting is read from Sys_User by M_UsrCfgInit.
    ''' </summary>
    Public Property P_FlatComboBox As Boolean
    Public Property P_FlatComboBoxBackColor As Color = SystemColors.Window

    Public Sub New()
    End Sub

    Public Sub New(oData As BrisaNex.BrisaNex)
        P_Data = oData
    End Sub

    ''' <summary>
    ''' Finds the running user in Sys_User (syu_name) and loads its colours.
    ''' Returns 0, or 1 = no user name, 2 = not registered, 3 = not active, 4 = error.
    ''' </summary>
    Public Function M_UsrCfgInit() As Integer
        Try
            ' The operating system login name is the lookup key.
            P_UsrName = Environment.UserName
            If String.IsNullOrEmpty(P_UsrName) Then Return 1

            ' upper() on both sides makes the name match case-insensitive.
            Dim oTable As DataTable = P_Data.M_DBSQLExec("select * from Sys_User where upper(syu_name) = upper(@name)", "ET_USRCFG", False, False,
                                                         {New SqlClient.SqlParameter("@name", P_UsrName)})
            If oTable Is Nothing Then Return 4
            If oTable.Rows.Count = 0 Then Return 2

            ' If several rows match, only the first is used.
            Dim oRow As DataRow = oTable.Rows(0)
            ' A DBNull in syu_active makes CBool throw, giving 4 rather than 3.
            If Not CBool(oRow("syu_active")) Then Return 3

            P_UsrId = CInt(oRow("syu_id"))
            P_UsrFullName = oRow("syu_fullna").ToString()
            ' Each column holds a Win32 COLORREF integer (0x00BBGGRR), so 255 gives pure red. The
            ' colours are assigned one by one, so a DBNull or failed conversion midway returns 4
            ' and leaves the earlier colours already changed.
            P_ColorBCBut = ColorTranslator.FromWin32(CInt(oRow("syu_bcbut")))
            P_ColorBCDis = ColorTranslator.FromWin32(CInt(oRow("syu_bcdis")))
            P_ColorBCFrm = ColorTranslator.FromWin32(CInt(oRow("syu_bcfrm")))
            P_ColorBCLbl = ColorTranslator.FromWin32(CInt(oRow("syu_bclbl")))
            P_ColorBCMan = ColorTranslator.FromWin32(CInt(oRow("syu_bcman")))
            P_ColorBCScr = ColorTranslator.FromWin32(CInt(oRow("syu_bcscr")))
            P_ColorBCTxt = ColorTranslator.FromWin32(CInt(oRow("syu_bctxt")))
            P_ColorFCBut = ColorTranslator.FromWin32(CInt(oRow("syu_fcbut")))
            P_ColorFCDis = ColorTranslator.FromWin32(CInt(oRow("syu_fcdis")))
            P_ColorFCLbl = ColorTranslator.FromWin32(CInt(oRow("syu_fclbl")))
            P_ColorFCMan = ColorTranslator.FromWin32(CInt(oRow("syu_fcman")))
            P_ColorFCTxt = ColorTranslator.FromWin32(CInt(oRow("syu_fctxt")))
            Return 0
        Catch ex As Exception
            Return 4
        End Try
    End Function

End Class
