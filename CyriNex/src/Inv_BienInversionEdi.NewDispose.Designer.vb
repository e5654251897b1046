Imports TormeLio
Imports QuaneDex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Inv_BienInversionEdi
    Inherits ET_F_Edit

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first. Until then every WithEvents control field is Nothing,
    ''' and Handles clauses only attach when the field is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose always runs, even if disposing the component
        ' container throws. Otherwise the form's own handles would be left undisposed.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched there. The components container can also be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
