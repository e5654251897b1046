' Edit form based on ET_F_Edit that adds one checkbox and releases its components container on
' disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Inv_OpIntracomEdi
    Inherits QuaneDex.ET_F_Edit

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this checkbox's events.
    ''' </summary>
    Friend WithEvents ChkRegPrevioGGEEoREDEMEoCompetencia As TormeLio.ET_C_CheckBox

    Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components may be Nothing, so it is checked before disposal.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placing this in Finally ensures the base form is disposed even if releasing
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
