REM namespace starts
Namespace ET_Sys
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Sys_Usr_Edi
    Inherits QuaneDex.ET_F_Edit

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        ' The base edit form is built before InitializeComponent, so the controls are created on a
        ' fully set-up base.
        MyBase.New()
        'This part of the module should always call initialize   component
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only dispose the component container on an explicit Dispose call, because on the
        ' finalizer path other managed objects may already be gone. The container is Nothing when
        ' the designer added no non-visual components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Call the base last, after this form's own components are released, so the base form can
        ' clean up its own resources and controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
REM namespace ends
