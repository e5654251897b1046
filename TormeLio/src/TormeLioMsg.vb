''' <summary>
''' Turns a numeric message code into a Spanish MessageBox and returns the button the user pressed.
''' Callers pass a code plus up to two texts, usually the name of the failing control, grid or
''' value, which are concatenated into the message. Most codes show an error with only an OK button.
''' Codes 9, 24, 37 and 38 ask a Yes/No question, so their return value is the one a caller should
''' test. Any code not listed falls back to a generic unknown-message error.
''' </summary>
Module TormeLioMsg

    'Devuelve un mensaje de la clase Controls
    'según el número de mensaje pasado como parámetro
    Function M_WinControlsMsg(ByVal nMessage As Int32, _
                              Optional ByVal cText1 As String = "", _
                              Optional ByVal cText2 As String = "") As System.Windows.Forms.DialogResult
        ' Every branch assigns this, including Case Else, so the box never shows an empty message.
        Dim cMessage As String = String.Empty
        ' Yes/No with a question icon is the default. Codes 24, 37 and 38 assign no buttons or
        ' icon, so they depend on these two lines to ask for confirmation.
        Dim MBButton As System.Windows.Forms.MessageBoxButtons = MessageBoxButtons.YesNo
        Dim MBIcon As System.Windows.Forms.MessageBoxIcon = MessageBoxIcon.Question

        ' The codes are not contiguous. Codes 14 to 22, 25 to 29, 31 and 41 to 52 have no case
        ' here and fall through to Case Else.
        Select Case nMessage
            ' Codes 1 to 7 report control setup or data-access failures. In each, cText1 names the
            ' control and is appended at the end of the sentence.
            Case 1 '"Error de inicialización de P_DBTable"
                cMessage = "Error de Inicialización de Controles: propiedad P_DBTable de " & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 2 '"Error de inicialización de P_DBField"
                cMessage = "Error de Inicialización de Controles: propiedad P_DBField de " & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 3 '"Error de inicialización de P_DBId"
                cMessage = "Error de Inicialización de Controles: no encuentro una fila con mi P_DBId, de " & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 4 '"Error en la asignación de P_Value"
                cMessage = "Error de Inicialización de Controles: error en asignación de P_DefaultValue de " & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 5 '"Error asignando propiedad P_ResetCombo"
                cMessage = "Error de Inicialización de Controles: error en M_ResetCombo de " & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 6 '"Error asignando propiedad P_Data"
                cMessage = "Error de Inicialización de Controles: error en propiedades de datos de " & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 7 '"Error consultando Datos"
                cMessage = "Error de acceso a datos durante la validación de " & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            ' cText1 is shown inside parentheses. For example, "ABC" produces "...el valor
            ' introducido (ABC) no existe."
            Case 8 '"El valor indicado no existe"
                cMessage = "Lo siento, pero el valor introducido (" & cText1 & ") no existe."
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            ' Sets Yes/No explicitly, although these equal the defaults. A Yes result tells the
            ' caller to create a new record.
            Case 9 '"No hay coincidencias ¿Crear ficha?"
                cMessage = "No se han encontrado coincidencias para lo indicado. ¿Desea crear una nueva ficha?"
                MBButton = MessageBoxButtons.YesNo
                MBIcon = MessageBoxIcon.Question
            Case 10 '"Falta P_GrdColumns"
                cMessage = "Falta rellenar la propiedad P_GrdColumns en el grid " & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            ' One of the two codes that use both texts: cText1 is the missing column and cText2 is
            ' the grid.
            Case 11 '"P_GrdColumns no está en la tabla."
                cMessage = "No se ha encontrado la columna " & cText1 & " existente como P_GrdColumns en la tabla en el grid " & cText2
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 12
                cMessage = "El nombre de la tabla pasada como parámetro a M_GrdReset() no es válida en el grid " & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 13
                cMessage = "Hay un error en la definición de imágenes en el grid " & cText1 & ". Las propiedades P_GrdColumnImages y P_GrdImageList deben tener el mismo número de elementos."
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            ' Codes 10, 12, 13 and 23 describe grid configuration errors, with cText1 naming the
            ' grid.
            Case 23 ' "Falta la propiedad P_GrdIdColumn en el grid."
                cMessage = "Falta establecer la propiedad P_GrdIdColumn en el grid " & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            ' Relies on the defaults, so the user gets Yes and No with a question icon.
            Case 24 'confirmación borrado

                cMessage = "Confirma que desea borrar el elemento seleccionado?"

            ' The second code that uses both texts. cText2 is upper-cased, so a cursor name
            ' "clientes" appears as CLIENTES. Left at its default, it is an empty string.
            Case 30
                cMessage = "Error en " & cText1 & ". El cursor " & cText2.ToUpper() & " no existe."
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            ' Codes 32 to 37 are the date-range messages. Codes 35 and 36 take a day count as
            ' cText1, e.g. "5" gives "...menos 5 días."
            Case 32 ' (ET_DBCtrlDateRng)
                cMessage = "Lo siento, pero el valor introducido, " & cText1 & " ya está registrado y no se admite su duplicidad."
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 33 ' (ET_DBCtrlDateRng)
                cMessage = "Lo siento, pero no están permitidas fechas futuras para este campo."
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 34 ' (ET_DBCtrlDateRng)
                cMessage = "Lo siento, pero no están permitidas fechas pasadas para este campo."
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 35 ' (ET_DBCtrlDateRng)
                cMessage = "Lo siento, pero para este campo no están permitidas fechas anteriores a la fecha actual menos " & cText1 & " días."
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 36 ' (ET_DBCtrlDateRng)
                cMessage = "Lo siento, pero para este campo no están permitidas fechas posteriores a la fecha actual mas " & cText1 & " días."
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            ' A warning phrased as a question, with no buttons assigned, so it shows Yes/No. A No
            ' result lets the caller reject the date.
            Case 37 ' (ET_DBCtrlDateRng)
                cMessage = "ATENCIÓN: La fecha introducida se aleja bastante de la fecha actual. ¿Confirma que es correcta?"
            ' The entered item is wrapped in single quotes, e.g. cText1 "Rojo" gives "...el
            ' elemento: 'Rojo'?"
            Case 38 'confirmación añadir elementos

                cMessage = "¿Confirma que desea añadir el elemento: '" & cText1 & "'?"
            Case 39
                cMessage = "Ha ocurrido un error buscando el siguiente código a utilizar. No se ha podido añadir el elemento."
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 40
                cMessage = "Ha ocurrido un error añadiendo el elemento nuevo."
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            ' Codes 53 and 54 put the error text on its own line after the explanation, so long
            ' exception messages stay readable.
            Case 53
                cMessage = "Ha ocurrido el siguiente error exportando los datos mostrados: " & vbNewLine & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error
            Case 54
                cMessage = "Los datos mostrados se han exportado a Excel, pero no se han podido visualizar porque ha ocurrido el siguiente error: " & vbNewLine & cText1
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error

            ' An unknown code still shows an OK box instead of raising an error, so the function
            ' always produces a DialogResult.
            Case Else
                cMessage = "Mensaje desconocido"
                MBButton = MessageBoxButtons.OK
                MBIcon = MessageBoxIcon.Error

        End Select

        ' The box has an empty title. Error codes return OK, and question codes return Yes or No
        ' for the caller to branch on.
        Return MessageBox.Show(cMessage, String.Empty, MBButton, MBIcon)

    End Function

End Module
