''' <summary>
''' On setup, puts the first two call parameters into two text boxes, then makes the form resizable
''' and maximizes it.
''' </summary>
Public Class Com_XmlShow
   Private Sub Com_XmlShow_E_SetUp() Handles Me.E_SetUp
      ' Texto1
      TxtXmlRequest.P_MaxLength = 0
      TxtXmlRequest.M_SetValue(P_Parameters(0))

      ' Texto2
      TxtXmlResponse.P_MaxLength = 0
      TxtXmlResponse.M_SetValue(P_Parameters(1))

      Me.FormBorderStyle = FormBorderStyle.Sizable
      Me.M_Maximize()

   End Sub
End Class
