Namespace ET_Sys

    ''' <summary>
    ''' Numbers of the messages of Preguntas.Pregunta named by the screens.
    ''' </summary>
    Public Enum ET_User_Exception As Integer
        ET_NO_LANGUAGE = 4
        ET_USR_COLOR_COPY = 5
    End Enum

    ''' <summary>
    ''' Answers of Preguntas.Pregunta.
    ''' </summary>
    Public Enum ET_Dialog_Result As Integer
        IDNO = MsgBoxResult.No
    End Enum

End Namespace
