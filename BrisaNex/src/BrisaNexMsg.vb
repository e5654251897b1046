''' <summary>
''' Builds a Spanish error message from a message number and its text arguments, hands the text back
''' through cError and, unless silenced, shows it in a critical message box. The caller picks the
''' message by number and must pass the texts that case reads, in the order that case reads them.
''' </summary>
Module BrisaNexMsg

    ''' <summary>
    ''' Returns the MsgBoxResult of the box as an Integer, or 0 when lSilenceMode is True, because
    ''' nResult is then never assigned. A number with no Case leaves cMessage empty, so cError
    ''' becomes empty and a non-silent call shows an empty box.
    ''' </summary>
    Public Function M_DataMsg(nMessage As Integer, lSilenceMode As Boolean, ByRef cError As String, ByVal ParamArray aText1() As String) As Integer

        Dim cMessage As String = String.Empty
        Dim nStyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim nResult As Integer


        ' Cases that read aText1 index it without checking, so the caller must pass enough texts
        ' (two for case 1, three for case 11) or an IndexOutOfRangeException is thrown. Only case
        ' 4 checks, and it appends its first text only when one is given.
        Select Case nMessage

            Case 1
                cMessage = "Error en M_DBSQLExec()." & Environment.NewLine & Environment.NewLine & aText1(0) & Environment.NewLine & Environment.NewLine & "ERROR: " & aText1(1)
            Case 2
                cMessage = "Error en M_DBSQLExec(). No se ha inicializado la Cadena de Conexión."
            Case 3
                cMessage = "Ha ocurrido un error en M_DBCreate()." & Environment.NewLine & Environment.NewLine & "TABLA: " & aText1(0) & Environment.NewLine & Environment.NewLine & "ERROR: " & aText1(1)
            Case 4
                cMessage = "No se ha podido abrir una conexión a la Base de Datos. Revise que la cadena de conexión es correcta y que tiene privilegios para acceder a la Base de Datos."
                If aText1 IsNot Nothing AndAlso aText1.Length > 0 Then cMessage = cMessage & Environment.NewLine & aText1(0)
            Case 5
                cMessage = "Error en M_DBSQLExec(). El nombre del cursor para almacenar los resultados está abierto. Debe cerrarlo primero." & Environment.NewLine & Environment.NewLine & "Nombre del Cursor: " & aText1(0)
            Case 6
                cMessage = "Error en M_DBCreate(). Falta el nombre de la tabla cuyo cursor se quiere crear."
            Case 7
                cMessage = "Error en " & aText1(0) & ". El cursor " & aText1(1).ToUpper() & " no existe."
            Case 8
                cMessage = "Error en " & aText1(0) & ". El cursor " & aText1(1).ToUpper() & " no es transaccional y no admite esta instrucción."
            Case 9
                cMessage = "Error en M_DbClose(). El cursor " & aText1(0).ToUpper() & " no se ha podido cerrar."
            Case 10
                cMessage = "Error en M_DBGetRows()." & Environment.NewLine & Environment.NewLine & "TABLA/CONDICION: " & aText1(0) & Environment.NewLine & Environment.NewLine & "ERROR: " & aText1(1)
            Case 11
                ' Case 11 reads its texts out of order: aText1(2) names where the error happened,
                ' aText1(1) is the error and aText1(0) comes last.
                cMessage = "Error en " & aText1(2) & Environment.NewLine & Environment.NewLine & "ERROR: " & aText1(1) & Environment.NewLine & Environment.NewLine & aText1(0)
            Case 12
                cMessage = "Error en M_DBSave(). El cursor que intenta guardar en la base de datos no existe." & Environment.NewLine & Environment.NewLine & "Nombre del cursor: " & aText1(0)
            Case 13
                cMessage = "Error en M_DBSave(). El cursor que intenta guardar en la base de datos no es de tipo transaccional." & Environment.NewLine & Environment.NewLine & "Nombre del cursor: " & aText1(0)
            Case 14
                cMessage = "Error en M_DbZap(). El cursor " & aText1(0).ToUpper() & " no se ha podido limpiar."
            Case 15
                cMessage = "Error en M_DbZap(). El cursor " & aText1(0).ToUpper() & " es de tipo Transaccional y no admite este comando."
            Case 16
                cMessage = "Error en M_DBSave()." & Environment.NewLine & Environment.NewLine & "Nombre del cursor: " & aText1(0) & Environment.NewLine & "Error: " & aText1(1)

        End Select

        ' cError is assigned before the length cut below, so it carries the full message, in
        ' silent mode too.
        cError = cMessage

        If Not lSilenceMode Then
            'Si el mensaje tiene más de 4096 caracteres, reducirlo al máximo permitido
            If cMessage.Length > 4096 Then cMessage = cMessage.Substring(0, 4096)

            nResult = MsgBox(cMessage, nStyle)
        End If

        Return nResult

    End Function

End Module
