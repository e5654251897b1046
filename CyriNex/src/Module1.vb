''' <summary>
''' Gathers shared helpers for the CyriNex forms: numbered prompts and label texts, title casing,
''' VAT and surcharge quota arithmetic over rate lists, a reflection setter for a control's
''' P_Enabled property, the remote version-file address and a CSV picker that returns document
''' references. The prompt and label functions first ask the QuaneDex.ETLanguages object for a text
''' keyed by the numeric code and fall back to built-in Spanish text. Pregunta and the CSV picker
''' both use _WinMain.Text as a dialog title. The module declares no fields, so its functions share
''' no state and can be called in any order.
''' </summary>
Module Module1

    ''' <summary>
    ''' Shows a message box chosen by nMessage and returns the button the user pressed. Cases that
    ''' set no style keep the YesNo plus Question defaults: 1, 6, 102 and 200. Every OkOnly case can
    ''' only return Ok, so callers need to test the result only for the YesNo codes. cTexts is read
    ''' only by codes 104, 105 and 1010014, and only when no translation is found. In that path it
    ''' must hold at least one element, or indexing cTexts(0) throws.
    ''' </summary>
    Public Function Pregunta(ByVal nMessage As Integer, ByVal cTexts() As String, ByRef oEtLanguage As QuaneDex.ETLanguages) As MsgBoxResult
        ' The main window's bar message is set to an empty string before any text lookup or
        ' dialog, even for unknown codes.
        _WinMain.M_BarMessage(String.Empty)

        Dim cMessage As String = String.Empty
        ' Despite the names, mBoxButtom carries the icon flag and mBoxStyle carries the button
        ' set. They are combined only at the final MsgBox call.
        Dim mBoxButtom As MsgBoxStyle = MsgBoxStyle.Question
        Dim mBoxStyle As MsgBoxStyle = MsgBoxStyle.YesNo

        Select Case nMessage
            Case 1
                ' Each case repeats one pattern: ask the language object for the text stored under
                ' the same numeric code, and if there is no language object or it returns an empty
                ' string, use the Spanish literal on the next line.
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "ATENCIÓN: Tiene modificaciones pendientes de guardar. ¿Desea guardar estas modificaciones y continuar con las acción seleccionada?"
            Case 6
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "El NIF introducido no es válido. ¿Confirma que desea introducir ese NIF?"
            Case 100
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "Hay un error en los años introducidos. Sólo son válidos años posteriores a 1999 hasta el año actual. Por favor introduzca correctamente los años deseados separados por comas, por ejemplo: 2000,2001,2002"
                ' Code 100 turns the default yes/no question into a plain notice: a single OK
                ' button with the exclamation icon.
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 101
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "Lo siento, pero sólo puede borrar una configuración el usuario que la creó."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 102
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "ATENCIÓN: El borrado que va a realizar es irreversible. ¿Confirma que desea borrar el elemento seleccionado?"
            Case 103
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "No se han encontrado datos en la Base de Datos que cumplan con lo solicitado."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 104
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                ' The error detail from cTexts(0) is appended only to the fallback text. A
                ' non-empty translated text is shown as returned, without the detail.
                If String.IsNullOrEmpty(cMessage) Then cMessage = "Ha ocurrido el siguiente error exportando los datos: " & Environment.NewLine & cTexts(0)
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 105
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "Los datos mostrados se han exportado a Excel, pero no se han podido visualizar porque ha ocurrido el siguiente error: " & Environment.NewLine & cTexts(0)
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 106
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "Por favor introduzca el Nombre antes de guardar."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 107
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "No se puede guardar la Configuración porque ya existe una con el mismo nombre. Por favor use otro nombre."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 108
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "No se puede aplicar la Configuración porque debe existir al menos una Medida visible"
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 112
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "Debe cerrar todas las ventanas antes de poder acceder a la opción seleccionada."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information

            ' Code 200 keeps the YesNo and Question defaults, so the caller gets Yes or No back.
            Case 200
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "Para acceder a la opción seleccionada, debe guardar antes los cambios. ¿Desea continuar?"


            Case 1010001
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "Se ha detectado correctamente un servidor para la base de datos indicada."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010002
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "No se ha podido encontrar ningún servidor."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010003
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "No se ha podido encontrar la base de datos indicada en ninguno de los servidores detectados."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010004
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "Se está procesando la petición de obtención de datos. Debe detener el proceso y esperar a que este termine."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010005
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "El estado actual no es aceptado, por lo que no se puede cambiar el estado a baja."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010006
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "El proceso ha finalizado."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010007
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "No se han encontrado datos pendientes de enviar."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010008
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "Proceso cancelado."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010009
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "El estado actual ya es cancelado."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010010
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "El estado actual ya es pendiente de comunicación."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010011
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                ' These assignments repeat the default values, so code 1010011 behaves as a yes/no
                ' question like codes 1, 6, 102 and 200.
                If String.IsNullOrEmpty(cMessage) Then cMessage = "Ya existe otra empresa predeterminada. Si continua, la nueva empresa será la predeterminada. ¿Confirma que desea continuar?"
                mBoxStyle = MsgBoxStyle.YesNo
                mBoxButtom = MsgBoxStyle.Question
            Case 1010012
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "Elemento no encontrado. Puede deberse a que no fue informado desde esta aplicación."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010013
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "La contraseña es válida."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010014
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                ' Unlike the other error texts that take a detail, code 1010014 uses the
                ' Information icon while still appending cTexts(0) in the fallback path.
                If String.IsNullOrEmpty(cMessage) Then cMessage = "La contraseña no es válida. " & Environment.NewLine & cTexts(0)
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010015
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "No se puede eliminar el proceso ya que alguno de los elementos ya se han enviado a la AEAT."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010016
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cMessage) Then cMessage = "Código activación completo."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010017
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")
                If String.IsNullOrEmpty(cMessage) Then cMessage = "Código de activación de Diputaciones vascas."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010018
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")
                If String.IsNullOrEmpty(cMessage) Then cMessage = "Código de activación limitado a 500 documentos."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010019
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")
                If String.IsNullOrEmpty(cMessage) Then cMessage = "Código de activación incorrecto."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010020
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")
                If String.IsNullOrEmpty(cMessage) Then cMessage = "El proceso no se puede borrar debido a que ya se han informado a la AEAT algunos documentos."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010021
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")
                If String.IsNullOrEmpty(cMessage) Then cMessage = "El proceso ha finalizado."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Information
            Case 1010022
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")
                If String.IsNullOrEmpty(cMessage) Then cMessage = "El proceso no se puede borrar debido a que hay cobros asociados a facturas emitidas."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010023
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")
                If String.IsNullOrEmpty(cMessage) Then cMessage = "El proceso no se puede borrar debido a que hay pagos asociados a facturas recibidas."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010024
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")
                If String.IsNullOrEmpty(cMessage) Then cMessage = "El proceso no se puede borrar debido a que hay op. intracomunitarias asociadas a facturas."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010025
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")
                If String.IsNullOrEmpty(cMessage) Then cMessage = "El proceso no se puede borrar debido a que hay bienes de inversión asociadas a facturas."
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
            Case 1010026
                If Not oEtLanguage Is Nothing Then cMessage = oEtLanguage.M_GetTexto(nMessage, "")
                ' Code 1010026 is the only yes/no prompt shown with the exclamation icon instead
                ' of the question icon. Its fallback text spans two lines joined by
                ' Environment.NewLine.
                If String.IsNullOrEmpty(cMessage) Then cMessage = "ATENCIÓN: Ya se han generado envios con la configuración actual. Si cambia el modo de comunicaciones, puede producir resultados no deseados, perdiendo o no pudiendo comunicar facturas." & Environment.NewLine &
                                                                "¿Confirma que desea cambiar el modo de comunicaciones?"
                mBoxStyle = MsgBoxStyle.YesNo
                mBoxButtom = MsgBoxStyle.Exclamation
            ' Unknown codes skip the language lookup entirely and always show the fixed fallback
            ' as an OK-only warning.
            Case Else
                cMessage = "Mensaje desconocido"
                mBoxStyle = MsgBoxStyle.OkOnly
                mBoxButtom = MsgBoxStyle.Exclamation
        End Select

        ' Button and icon flags occupy separate bits, so Xor gives the same value as Or here. For
        ' example, YesNo (4) Xor Question (32) gives 36, and OkOnly (0) Xor Exclamation (48) gives
        ' 48. The title is always the main window's caption.
        Return MsgBox(cMessage, mBoxStyle Xor mBoxButtom, _WinMain.Text)
    End Function

    ''' <summary>
    ''' Returns a caption or status text for nMessage, using the same lookup-then-fallback pattern
    ''' as Pregunta but without showing any dialog. The codes overlap numerically with Pregunta's
    ''' (1010004 to 1010008), and both functions pass that code unchanged to M_GetTexto. cTexts(0)
    ''' is needed only for codes 1010007 and 1010008 in the fallback path.
    ''' </summary>
    Public Function Etiquetas(ByVal nMessage As Integer, ByVal cTexts() As String, ByRef oEtLanguage As QuaneDex.ETLanguages) As String

        Dim cTitle As String = String.Empty

        Select Case nMessage
            Case 1010004
                If Not oEtLanguage Is Nothing Then cTitle = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cTitle) Then cTitle = "Nuevo parte de envío"
            Case 1010005
                If Not oEtLanguage Is Nothing Then cTitle = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cTitle) Then cTitle = "Nuevo parte de anulación"

            Case 1010006
                If Not oEtLanguage Is Nothing Then cTitle = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cTitle) Then cTitle = "Marcar como no enviar"

            Case 1010007
                If Not oEtLanguage Is Nothing Then cTitle = oEtLanguage.M_GetTexto(nMessage, "")

                ' The folder path from cTexts(0) is appended only when the fallback text is used.
                If String.IsNullOrEmpty(cTitle) Then cTitle = "Carpeta no válida. Compruebe que existe y que tiene los permisos necesarios en " & cTexts(0)

            Case 1010008
                If Not oEtLanguage Is Nothing Then cTitle = oEtLanguage.M_GetTexto(nMessage, "")

                If String.IsNullOrEmpty(cTitle) Then cTitle = "No se encontró el fichero " & cTexts(0)

            ' Unknown codes return a fixed non-empty text, so callers never receive an empty
            ' string from this function.
            Case Else
                cTitle = "Etiqueta desconocida"
        End Select

        Return cTitle
    End Function

    ''' <summary>
    ''' Lower-casing first matters because ToTitleCase leaves words that are entirely upper case
    ''' unchanged. For example, "JUAN PEREZ" becomes "juan perez" and then "Juan Perez". Casing
    ''' rules follow the current thread's culture. A Nothing input throws at ToLower.
    ''' </summary>
    Public Function ET_ProperCase(ByVal cCadena As String) As String
        Dim cRet As String = Threading.Thread.CurrentThread.CurrentCulture.TextInfo.ToTitleCase(cCadena.ToLower())

        Return cRet
    End Function

    Public Function CYRINEX_CreateNewDataBase(ByRef P_Data As BrisaNex.BrisaNex) As Boolean

        Dim lRet As Boolean

        Return lRet

    End Function

    ''' <summary>
    ''' Finds the rate entry whose stt_id matches, parses its stt_code as a percentage and returns
    ''' base times rate divided by 100, rounded to two decimals with halves away from zero. For
    ''' example, base 100.50 with code "21" gives 21.105, which rounds to 21.11. If stt_code does
    ''' not parse, TryParse leaves nCuota at 0 and 0 is returned.
    ''' </summary>
    Public Function CYRINEX_CalculaCuota(ByVal nBase As Decimal, ByVal stt_id As Byte, ByRef oSysTipoIva As CyriNexClass.SysTipos.SysTipoIva) As Decimal

        Dim nCuota As Decimal

        ' Decimal.TryParse here uses the current culture, so a code with a decimal part must use
        ' that culture's decimal separator to parse.
        If Decimal.TryParse(oSysTipoIva.lstSysTipoIva.Find(Function(x) x.stt_id = stt_id).stt_code, nCuota) Then
            nCuota = Math.Round((nBase * nCuota) / 100, 2, MidpointRounding.AwayFromZero)
        End If

        Return nCuota
    End Function

    ''' <summary>
    ''' Mirrors CYRINEX_CalculaCuota for the surcharge list, matching on stq_id and parsing
    ''' stq_code. For example, base 33.33 with code "4" gives 1.3332, which rounds to 1.33. An
    ''' unparsable code yields 0.
    ''' </summary>
    Public Function CYRINEX_CalculaCuotaRecargo(ByVal nBase As Decimal, ByVal stq_id As Byte, ByRef oSysTipoRec As CyriNexClass.SysTipos.SysTipoIvaRec) As Decimal

        Dim nCuota As Decimal

        If Decimal.TryParse(oSysTipoRec.lstSysTipoIvaRec.Find(Function(x) x.stq_id = stq_id).stq_code, nCuota) Then
            nCuota = Math.Round((nBase * nCuota) / 100, 2, MidpointRounding.AwayFromZero)
        End If

        Return nCuota
    End Function

    ''' <summary>
    ''' Sets a property named P_Enabled on the control's runtime type through reflection, so it
    ''' works for any control class that declares that public property. If the type has no such
    ''' property, GetProperty returns Nothing and the SetValue call throws. The value must be
    ''' assignable to the property's type, which here is Boolean.
    ''' </summary>
    Public Sub CYRINEX_SetEnabledControl(ByRef oControl As Control, ByVal lEnabled As Boolean)
        Dim oObj As Type = oControl.GetType()
        Dim oProp As System.Reflection.PropertyInfo = oObj.GetProperty("P_Enabled")

        oProp.SetValue(oControl, lEnabled, Nothing)
    End Sub

    ''' <summary>
    ''' "version.txt" is appended directly, so the ET_UpdateServer setting must already end with its
    ''' path separator.
    ''' </summary>
    Public Function CYRINEX_RemoteVersionFile() As String
        Return My.Settings.ET_UpdateServer & "version.txt"
    End Function

    ''' <summary>
    ''' Obtiene las referencias de los documentos que se van a comunicar
    ''' </summary>
    Public Function CYRINEX_GetListOfAeatFile() As String()
        ' lstDatos stays Nothing when the dialog is cancelled, when reading fails or when the file
        ' has no lines. It becomes an empty array when lines exist but none qualify. Callers must
        ' therefore handle both Nothing and an empty result.
        Dim lstDatos() As String = Nothing
        Dim cFileName As String
        Dim ofd As OpenFileDialog = New OpenFileDialog
        Dim cTexts As String()
        Dim nPos As Integer
        ' Lines whose first character is an upper-case N are skipped. Char equality is
        ' case-sensitive, so lines starting with a lower-case n are kept.
        Dim cCharSearch As Char = "N"
        ' Only the text before the first semicolon is taken as the reference.
        Dim cCharSearch2 As Char = ";"
        ' Single quotes are removed from the extracted field after trimming. For example, "'A123'
        ' ;x;y" becomes "'A123'" after trimming and then "A123".
        Dim cCharSearch3 As Char = "'"

        ofd.Filter = "Fichero Csv|*.csv"

        ' Cancelling the dialog leaves cFileName empty, so nothing is read, no message is shown
        ' and Nothing is returned.
        If ofd.ShowDialog() = DialogResult.OK Then
            cFileName = ofd.FileName
        Else
            cFileName = String.Empty
        End If

        If Not String.IsNullOrEmpty(cFileName) Then
            Try
                ' A read failure shows the full exception text and sets cTexts to Nothing. The
                ' later checks are then skipped, so the "no lines" message is not shown on top of
                ' it.
                cTexts = IO.File.ReadAllLines(cFileName)
            Catch ex As Exception
                cTexts = Nothing
                MessageBox.Show(ex.ToString())
            End Try

            If Not cTexts Is Nothing Then
                ' A file with zero lines leaves lstDatos as Nothing, which the check below
                ' reports.
                If cTexts.Count > 0 Then
                    Dim lstItems As New List(Of String)

                    For Each c As String In cTexts
                        ' Empty lines are skipped before the character check, so c(0) is only read
                        ' when the line has at least one character.
                        If c.Length > 0 AndAlso Not c(0).Equals(cCharSearch) Then
                            nPos = c.IndexOf(cCharSearch2)
                            ' Requiring nPos > 0 drops lines with no semicolon (IndexOf returns
                            ' -1) and lines that start with one, whose first field would be empty.
                            If nPos > 0 Then
                                lstItems.Add(c.Substring(0, nPos).Trim.Replace(cCharSearch3, String.Empty))
                            End If
                        End If
                    Next
                    ' References keep their file order, and duplicates are not removed.
                    lstDatos = lstItems.ToArray
                End If

                ' The warning covers both an empty file and a file where no line qualified, but
                ' the function still returns Nothing or an empty array, not a filled list.
                If lstDatos Is Nothing OrElse lstDatos.Count = 0 Then
                    MessageBox.Show("No se encontraron lineas en el fichero", _WinMain.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End If

        Return lstDatos
    End Function

End Module
