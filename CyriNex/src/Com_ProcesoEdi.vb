''' <summary>
''' When the base form raises E_SetUp, this makes the window border resizable and then calls
''' M_Maximize.
''' </summary>
Public Class Com_ProcesoEdi

    Private Sub Com_ProcesoEdi_E_SetUp() Handles MyBase.E_SetUp
        FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        M_Maximize()
    End Sub
End Class
