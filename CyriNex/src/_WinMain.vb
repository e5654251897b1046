Imports CyriNexClass

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class _WinMain
    Inherits QuaneDex.ET_F_Main

#Region " Variables globales "
    Private _oldCaption As String

    ''''''''''
    ' PUBLIC '
    ''''''''''
    ' Memoria de los informes en Grid (para exportar)


#End Region

#Region " Sql de inicializacion "
    ''' <summary>
    ''' Template for String.Format. {2} sits inside single quotes, so it must be text. {0}, {1} and
    ''' {3} go in unquoted, so they must be numeric literals. The insert has no column list, so the
    ''' six values must match the count and order of the columns in Sys_Tab1. The last two columns
    ''' always get an empty string. If a column is added to the table, this statement stops matching
    ''' it.
    ''' </summary>
    Private Const sqlNewTab1 As String = "Insert into Sys_Tab1 values ({0},{1},'{2}',{3},'','')"
    ''' <summary>
    ''' Same pattern for Sys_Tab2, which takes ten values in table column order. Only {3} is quoted
    ''' as text, and {0}, {1} and {2} go in as numbers. The remaining six columns are fixed: empty
    ''' text, 0, 1, empty text, 1, empty text. This template and the table's column layout must
    ''' change together.
    ''' </summary>
    Private Const sqlNewTab2 As String = "Insert into Sys_Tab2 values ({0},{1},{2},'{3}','',0,1,'',1,'')"
#End Region

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

End Class
