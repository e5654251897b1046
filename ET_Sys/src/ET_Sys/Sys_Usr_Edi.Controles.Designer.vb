Namespace ET_Sys
Partial Class Sys_Usr_Edi
    Inherits QuaneDex.ET_F_Edit

    Friend WithEvents chk_Activo As TormeLio.ET_C_CheckBox
    Friend WithEvents txt_NombeReal As TormeLio.ET_C_TextBox
    Friend WithEvents lbl_NombreReal As TormeLio.ET_C_Label
    Friend WithEvents txt_NombreRed As TormeLio.ET_C_TextBox
    Friend WithEvents lbl_NombreRed As TormeLio.ET_C_Label
    Friend WithEvents TabControl1 As TormeLio.ET_C_PageFrame
    Friend WithEvents TabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents Grd_Grupos As TormeLio.ET_C_Grid
    Friend WithEvents TabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents cbo_OtroUsuario As TormeLio.ET_C_CboDb
    Friend WithEvents cmd_OtroUsuario As TormeLio.ET_C_Button
    Friend WithEvents cmd_Default As TormeLio.ET_C_Button
    Friend WithEvents lbl_3 As TormeLio.ET_C_Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_2 As TormeLio.ET_C_Label
    Friend WithEvents lbl_1 As TormeLio.ET_C_Label
    Friend WithEvents ctn_fcbut As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bcbut As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_fclbl As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bclbl As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_fcdis As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bcdis As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_fcman As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bcman As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_fctxt As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bctxt As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bcfrm As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bcscr As TormeLio.ET_C_ColorPicker
    Friend WithEvents Lbl_Color_fcbut As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bcbut As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_fclbl As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bclbl As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_fcdis As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bcdis As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_fcman As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bcman As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_fctxt As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bctxt As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bcfrm As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bcscr As TormeLio.ET_C_Label
    Friend WithEvents TabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents cbo_Empresa_Predeterminada As TormeLio.ET_C_CboDb
    Friend WithEvents lbl_Empresa_Predeterminada As TormeLio.ET_C_Label
    Friend WithEvents lbl_Empresas_Permitidas As TormeLio.ET_C_Label
    Friend WithEvents grd_Empresas As TormeLio.ET_C_Grid
    Friend WithEvents TabPage4 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents rdo_EmailMode As TormeLio.ET_C_Rdo
    Friend WithEvents txt_LoginAccount As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents txt_Server As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents txt_LoginPass As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label3 As TormeLio.ET_C_Label
    Friend WithEvents chk_SSL As TormeLio.ET_C_CheckBox
    Friend WithEvents txt_Port As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label4 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label6 As TormeLio.ET_C_Label
    Friend WithEvents txt_Account As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label5 As TormeLio.ET_C_Label
    Friend WithEvents TxtPass As TormeLio.ET_C_TextBox
    Friend WithEvents LblPass As TormeLio.ET_C_Label

End Class
End Namespace
