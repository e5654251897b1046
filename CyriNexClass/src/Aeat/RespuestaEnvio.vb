Namespace Aeat
    Partial Public Class ETAeat
        Partial Private Class Comm

            ''' <summary>
            ''' Datos comunes de la respuesta a un envío de pagos de recibidas, compartidos por sus líneas.
            ''' </summary>
            Private Class RespuestaEnvio
                Public aeatFechaPresentacion As Date
                Public aeatFechaExpedicion As Date
                Public aeatFacturaIdEmisorFactura As String
            End Class

            ''' <summary>
            ''' Una línea de la respuesta; FindVto localiza el pago enviado por emisor, número y fecha de la factura.
            ''' </summary>
            Private Class RespuestaEnvioLinea
                Public oParent As RespuestaEnvio
                Public oRespuestaPagosRecibidasType1 As alvirioServicePagoRecibidas.RespuestaRecibidaPagoType

                Public Function FindVto(ByVal oPago As Facturas.PagoRecibida) As Boolean
                    With oPago.P_FacturaRecibida
                        Return String.Equals(.ifr_eminum.TrimEnd, oRespuestaPagosRecibidasType1.IDFactura.NumSerieFacturaEmisor) AndAlso
                               .ifr_facdex.Date = oParent.aeatFechaExpedicion.Date AndAlso
                               String.Equals(.ifr_eminif.TrimEnd, oParent.aeatFacturaIdEmisorFactura)
                    End With
                End Function
            End Class

        End Class
    End Class
End Namespace
