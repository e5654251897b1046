Partial Class Inv_EmitidaEdi
    Inherits QuaneDex.ET_F_Edit

End Class
