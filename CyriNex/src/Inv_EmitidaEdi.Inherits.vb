Imports TormeLio
Imports QuaneDex
Imports ET_SysCfg
Imports C1.Win.C1FlexGrid
Imports System.Resources
Imports CyriNexClass.Facturas

Partial Public Class Inv_EmitidaEdi
    Inherits ET_F_Edit

End Class
