Imports System.ComponentModel

Namespace SysTipos

    ''' <summary>
    ''' Estado del contraste de una factura (EstadoCuadreType de la AEAT: "1" a "5"). Los miembros
    ''' siguen el orden del tipo del servicio, porque las consultas convierten por valor.
    ''' </summary>
    Public Enum EstadoCuadre
        <Description("No contrastable")> NoContrastable
        <Description("En proceso de contraste")> EnProceso
        <Description("No contrastada")> NoContrastada
        <Description("Parcialmente contrastada")> ParcialmenteContrastada
        <Description("Contrastada")> Contrastada
    End Enum

End Namespace
