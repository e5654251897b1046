' Maps a numeric message code to a Spanish prompt, shows it in a modal message box and returns the
' button the user pressed as an Integer. Codes 1, 2, 3 and 5 ask a Yes/No question. Code 4 and any
' unknown code show an OK-only warning.
Namespace ET_Sys
Module Preguntas

    Public Function Pregunta(ByVal nMessage As Integer, Optional ByVal cText1 As String = "", Optional ByVal cText2 As String = "") As Integer
        Dim cMensaje As String = String.Empty
        Dim nIcono As MsgBoxStyle
        Dim nBotones As MsgBoxStyle = MsgBoxStyle.YesNo
        nIcono = MsgBoxStyle.Question
        Select Case nMessage
            Case 1
                cMensaje = "¿Confirma que desea desactivar el usuario actual?"
            Case 2
                cMensaje = "El Usuario no pertenece a ningún Grupo. ¿Confirma que desea guardar esta configuración así?"
            Case 3
                cMensaje = "El Grupo no contiene ningún Usuario. ¿Confirma que desea guardar esta configuración así?"
            Case 4
                cMensaje = "Por favor seleccione primero el usuario cuya configuración desea cargar."
                nBotones = MsgBoxStyle.OkOnly
                nIcono = MsgBoxStyle.Exclamation
            Case 5
                cMensaje = "Confirma que desea cargar la configuración del usuario " & cText1 & "?"
            Case Else
                cMensaje = "Mensaje desconocido"
                nBotones = MsgBoxStyle.OkOnly
                nIcono = MsgBoxStyle.Exclamation
        End Select
        ' The Question and YesNo flags occupy separate bits, so Xor combines them just as Or
        ' would. The returned value is the MsgBoxResult, such as Yes or No.
        Return MsgBox(cMensaje, nIcono Xor nBotones)
    End Function

End Module
End Namespace
