Imports Microsoft.VisualBasic

Public Class ET_VfpFunc

#Region "Files"
    'Esta función carga el contenido de un File y lo retorna
    Public Function FX_FileToStr(ByVal cFileName As String) As String
        Dim reader As System.IO.StreamReader
        Dim cFileContent As String

        ' File.OpenText reads the file as UTF-8.
        reader = System.IO.File.OpenText(cFileName)
        cFileContent = reader.ReadToEnd()
        reader.Close()
        Return cFileContent
    End Function
    Public Sub FX_StrToFile(ByVal cExpression As String, ByVal cFileName As String)
        ' FileMode.CreateNew fails if the file exists, so any old file must be deleted first.
        ' StreamWriter writes UTF-8 by default.
        If IO.File.Exists(cFileName) Then IO.File.Delete(cFileName)

        Dim oStream As System.IO.FileStream
        oStream = New System.IO.FileStream(cFileName, System.IO.FileMode.CreateNew, System.IO.FileAccess.ReadWrite)
        Dim osw As New System.IO.StreamWriter(oStream)
        osw.Write(cExpression)
        osw.Flush()
        osw.Close()

        oStream.Close()
    End Sub

#Region "GetDir()"
    Public Function FX_GetDir() As String
        Return FX_GetDir("")
    End Function

    Public Function FX_GetDir(ByVal cTitle As String) As String
        Dim nResult As String = ""
        Dim oDlg As New System.Windows.Forms.FolderBrowserDialog

        With oDlg
            .Description = cTitle
            ' On cancel the result stays empty.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                nResult = .SelectedPath
            End If
        End With

        Return nResult
    End Function
#End Region

#Region "GetFile()"
    Public Function FX_GetFile() As String
        Return __GetFile("", 0, "")
    End Function

    Public Function FX_GetFile(ByVal tcFileExtension As String) As String
        ' The extension is used as the whole dialog filter, so it must be in "description|pattern"
        ' form. Trim fails on Nothing.
        Return __GetFile(tcFileExtension.Trim(), 3, "")
    End Function

    Public Function FX_GetFile(ByVal tcFileExtension As String, ByVal tcTitle As String) As String
        Return __GetFile(tcFileExtension.Trim(), 3, tcTitle)
    End Function
#End Region

#Region "PutFile()"
    Public Function FX_PutFile(ByVal tcTitle As String, ByVal tcFileName As String, ByVal tcExtension As String) As String
        Dim cPath As String = ""
        Dim cFilter As String = "Archivos de texto (*.txt)|*.txt|Todos los archivos (*.*)|*.*"
        Dim oDlg As New System.Windows.Forms.SaveFileDialog

        With oDlg
            .RestoreDirectory = True

            .InitialDirectory = System.IO.Directory.GetCurrentDirectory()

            .FileName = tcFileName

            'Aquí se asigna el filtro de extensiones
            If tcExtension.Trim.Length = 0 Then
                ' Index 2 preselects "all files".
                .Filter = cFilter
                .FilterIndex = 2
            Else
                ' tcExtension must be a full filter string such as "Text|*.txt". A malformed one
                ' makes the Filter setter throw, and the default filter is used instead.
                Try
                    .Filter = tcExtension
                    .FilterIndex = 3
                Catch
                    .Filter = cFilter
                End Try
            End If

            If tcTitle.Trim.Length > 0 Then .Title = tcTitle

            ' Any result other than Cancel counts as a choice.
            If .ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                cPath = .FileName
            End If

        End With

        Return cPath
    End Function

    Public Function FX_PutFile() As String
        Return FX_PutFile("", "", "")
    End Function

    Public Function FX_PutFile(ByVal tcTitle As String) As String
        Return FX_PutFile(tcTitle, "", "")
    End Function

    Public Function FX_PutFile(ByVal tcTitle As String, ByVal tcFileName As String) As String
        Return FX_PutFile(tcTitle, tcFileName, "")
    End Function

#End Region

    'Esta función verifica si un archivo existe
    Public Function FX_File(ByVal cFileName As String) As Boolean
        Return IO.File.Exists(cFileName)
    End Function
#End Region

#Region "String"
    Public Function FX_Str(ByVal nNumber As Integer, _
                                 ByVal nLen As Integer, _
                                 Optional ByVal nDecimals As Integer = 0, _
                                  Optional ByVal lFormat As Boolean = False) As String

        Return _Str(nNumber.ToString(), nLen, nDecimals, lFormat)
    End Function

    Public Function FX_Str(ByVal nNumber As Double, _
                                 ByVal nLen As Integer, _
                                 Optional ByVal nDecimals As Integer = 0, _
                                  Optional ByVal lFormat As Boolean = False) As String

        Return _Str(nNumber.ToString(), nLen, nDecimals, lFormat)
    End Function

    Public Function FX_Str(ByVal nNumber As Decimal, _
                                  ByVal nLen As Integer, _
                                 Optional ByVal nDecimals As Integer = 0, _
                                  Optional ByVal lFormat As Boolean = False) As String
        Return _Str(nNumber.ToString(), nLen, nDecimals, lFormat)
    End Function

    ''' <summary>
    ''' Builds a fixed-width number text. Decimals are cut, not rounded, to nDecimals. With lFormat
    ''' the integer part gets a point every three digits. The result is padded on the left to nLen
    ''' and always uses a comma before the decimals. Example: "1234.5" with nLen 10, 2 decimals and
    ''' lFormat gives "  1.234,50".
    ''' </summary>
    Private Function _Str(ByVal cNumber As String, _
                                ByVal nLen As Integer, _
                                ByVal nDecimals As Integer, _
                                ByVal lFormat As Boolean) As String

        Dim cNumeric As String
        Dim cDecimals As String
        Dim cResult As String = cNumber
        Dim cThousands As String
        Dim nAux As Integer = 0

        'De momento asumimos que la parte numérica es todo el número...
        cNumeric = cNumber

        '...y que no hay parte decimal
        cDecimals = ""

        'Acá buscamos si hay décimas...
        nAux = FX_At(".", cNumber)

        'Si la parte decimal está separada con coma...obviamente hay que buscar la coma ¿no?
        If nAux = 0 Then
            ' ToString() without a format uses the current culture and adds no group separators,
            ' so the first point or comma found is the decimal separator.
            nAux = FX_At(",", cNumber)
        End If

        'Aquí traemos la parte decimal del número y la parte entera también
        If nAux <> 0 Then
            cNumeric = FX_SubStr(cNumber, 1, nAux - 1)
            cDecimals = FX_SubStr(cNumber, nAux + 1)
        End If
        Dim nLenDecimales As Integer
        nLenDecimales = FX_Len(cDecimals)

        'Si el número es más grande que el largo requerido entonces...
        If nLen < FX_Len(cNumeric) + If(nDecimals > 0 AndAlso nLenDecimales > 0, 1 + Math.Min(nDecimals, nLenDecimales), 0) Then
            Return FX_Replicate("*", nLen)
        End If

        If nDecimals = 0 Then
            cDecimals = ""
        Else
            'Se alinean las décimas a la derecha...
            If nDecimals > nLenDecimales Then
                cDecimals &= FX_Replicate("0", nDecimals - nLenDecimales)
            ElseIf nDecimals < nLenDecimales Then
                'Nos deshacemos de las décimas que sobran
                cDecimals = FX_SubStr(cDecimals, 1, nDecimals)
            End If
        End If

        If lFormat = True Then
            Dim cNumericAux As String
            'Número que estamos manejando
            nLenDecimales = FX_Len(cNumeric)
            cNumericAux = ""

            'Contador de posiciones
            Dim nPosiciones As Integer = 0
            'Posiciones actual del cursor
            Dim nPosiciona As Integer
            'Por cada dígito x del número, a contar del último al primero...
            For x As Integer = 1 To nLenDecimales
                'nPosicion contiene el indice de los dígitos a contar
                nPosiciona = nLenDecimales - x + 1

                'Sacamos un dígito de una posición específica solicitada y con ese dígito armamos una nueva cadena con la cadena anterior
                cNumericAux = FX_SubStr(cNumeric, nPosiciona, 1) & cNumericAux
                nPosiciones += 1

                'Si es el tercer dígito...ponemos un punto de miles
                If nPosiciones = 3 Then
                    '...se reinicia el contador de posiciones
                    nPosiciones = Nothing
                    cNumericAux = "." & cNumericAux
                End If
            Next
            cNumeric = cNumericAux

            'Por si hay punto al principio...
            If FX_SubStr(cNumeric, 1, 1) = "." Then
                cNumeric = FX_SubStr(cNumeric, 2)
            End If
            If FX_SubStr(cNumeric, 1, 2) = "-." Then cNumeric = "-" & FX_SubStr(cNumeric, 3)
        End If

        'Se ajusta toda la longitud de la parte entera y decimal a la derecha
        nLenDecimales = FX_Len(cNumeric)

        'Si hay décimas, sumamos a la longitud actual de la parte entera...1 más el número de décimas
        If cDecimals <> "" Then nLenDecimales = nLenDecimales + 1 + FX_Len(cDecimals)

        ' The comma and decimals count toward nLen. A result already at or over nLen is returned
        ' unpadded.
        If nLenDecimales < nLen Then cNumeric = FX_Replicate(" ", nLen - nLenDecimales) & cNumeric

        cResult = cNumeric
        If cDecimals <> "" Then cResult &= "," & cDecimals

        Return cResult

    End Function

    Public Function FX_Trim(ByVal tcString As String) As String
        If tcString Is Nothing Then tcString = ""
        'retornamos el string recortado de los espacios al principio y al final
        Return tcString.Trim()
    End Function

    Public Function FX_IsDigit(ByVal tcString As String) As Boolean
        Dim c As Char

        'obviamente no vamos a comparar más de un dígito. Separamos el primer carácter de la cadena
        c = tcString.Chars(0)

        'retornamos si es dígito numérico o no
        Return Char.IsDigit(c)

    End Function 'IsDigit

    Public Function FX_IsAlpha(ByVal cExpression As String) As Boolean
        ' Only the first character is checked, and an empty string throws.
        Return Char.IsLetter(cExpression.Chars(0))
    End Function

    Public Function FX_CleanVar(ByVal cDirtyVar As String, _
                                        Optional ByVal lAllowSpaces As Boolean = False) As String
        Dim cLetra, cResult As String
        cResult = ""

        'recorremos el array de caracteres
        For nPosicion As Integer = 1 To Len(cDirtyVar)

            'vamos extrayendo cada carácter de la cadena
            cLetra = FX_SubStr(cDirtyVar, nPosicion, 1)

            If lAllowSpaces And cLetra = " " Then
                cResult &= cLetra
            Else
                'si es digito o letra, la guardamos en el resultado. Si no es así, sólo continuamos con el siguiente carácter
                If FX_IsDigit(cLetra) Or FX_IsAlpha(cLetra) Then
                    cResult &= cLetra
                End If
            End If
        Next

        Return cResult
    End Function

    Public Function FX_Proper(ByVal cString As String) As String

        'Trabajaremos cCadena 
        cString = cString.ToLower()

        Dim result As New System.Text.StringBuilder(cString)

        Dim noIndex As Integer

        'que contiene la cadena original
        Dim total As Integer = cString.Length

        For nPosicion As Integer = 0 To total - 1

            'Si el carácter es una letra precedida de un espacio o la primera letra de la cadena
            If nPosicion = 0 Or Char.IsWhiteSpace(cString.Chars(nPosicion)) Then

                If nPosicion = 0 Then
                    noIndex = nPosicion
                Else
                    noIndex = nPosicion + 1
                End If

                'La pasamos a mayúscula
                If noIndex < total Then
                    result.Remove(noIndex, 1)
                    result.Insert(noIndex, Char.ToUpper(cString.Chars(noIndex)))
                End If
            End If
        Next
        Return result.ToString

    End Function

    Public Function FX_PreparaProper(ByVal cCadena As String) As String

        If cCadena Is Nothing Then
            Return ""
        End If

        cCadena = cCadena.Trim
        cCadena = FX_Proper(cCadena)

        ' This runs after FX_Proper so the capitalized forms are matched. A word is lowered only
        ' with a space on both sides, so a leading or trailing article keeps its capital.
        cCadena = FX_StrTran(cCadena, " De ", " de ")
        cCadena = FX_StrTran(cCadena, " Del ", " del ")
        cCadena = FX_StrTran(cCadena, " La ", " la ")
        cCadena = FX_StrTran(cCadena, " El ", " el ")
        cCadena = FX_StrTran(cCadena, " A ", " a ")
        cCadena = FX_StrTran(cCadena, " Le ", " le ")
        cCadena = FX_StrTran(cCadena, " O ", " o ")
        cCadena = FX_StrTran(cCadena, " En ", " en ")
        cCadena = FX_StrTran(cCadena, " Y ", " y ")
        cCadena = FX_StrTran(cCadena, " Un ", " un ")
        cCadena = FX_StrTran(cCadena, " Una ", " una ")
        cCadena = FX_StrTran(cCadena, " Con ", " con ")

        'Recorremos caracter x caracter para ver si hay que hacer algún cambio
        For x As Integer = 2 To Len(cCadena)

            Dim [cChar] As String = FX_SubStr(cCadena, x - 1, 1)

            If [cChar] = "." Or [cChar] = "(" Or [cChar] = "'" Or [cChar] = "-" Or [cChar] = "/" Or [cChar] = "+" Or [cChar] = "·" Then

                cCadena = FX_SubStr(cCadena, 1, x - 1) + (FX_SubStr(cCadena, x, 1)).ToUpper() + FX_SubStr(cCadena, x + 1)

            ElseIf [cChar] = "'" Then

                cCadena = FX_SubStr(cCadena, 1, x - 1) + (FX_SubStr(cCadena, x, 1)).ToUpper() + FX_SubStr(cCadena, x + 1)
            End If

        Next

        Return cCadena

    End Function

    Public Function FX_At(ByVal cSearchFor As String, _
                        ByVal cSearchIn As String) As Integer

        ' Positions are 1-based. IndexOf returns -1 on no match, so 0 means not found.
        Return cSearchIn.IndexOf(cSearchFor) + 1
    End Function

    Public Function FX_At(ByVal cSearchFor As String, _
                        ByVal cSearchIn As String, _
                        ByVal nOccurence As Integer) As Integer
        'Búsqueda hacia delante
        Return __at(cSearchFor, cSearchIn, nOccurence, 1)
    End Function

    Public Function FX_SubStr(ByVal cExpression As String, _
                        ByVal nStartPosition As Integer) As String

        ' Positions are 1-based. nStartPosition must be from 1 to the length plus 1, otherwise
        ' Substring throws.
        Return cExpression.Substring(nStartPosition - 1)

    End Function

    Public Function FX_SubStr(ByVal cExpression As String, _
                        ByVal nStartPosition As Integer, _
                        ByVal nLength As Integer) As String

        ' A length that runs past the end is clamped: FX_SubStr("abc", 2, 5) gives "bc".
        If nStartPosition + nLength - 1 > cExpression.Length Then
            Return cExpression.Substring(nStartPosition - 1)
        Else
            If nLength > cExpression.Length Then
                nLength = cExpression.Length
            End If
            Return cExpression.Substring(nStartPosition - 1, nLength)
        End If

    End Function

    Public Function FX_Len(ByVal cExpression As String) As Integer
        Return cExpression.Length
    End Function

    Public Function FX_ChrTran(ByVal cSearchIn As String, _
                        ByVal cSearchFor As String, _
                        ByVal cReplaceWith As String) As String

        Dim cResult As String = cSearchIn
        Dim posBuscar As Integer
        Dim cReplaza As String

        ' Each character pair is replaced in its own pass, so later pairs act on earlier output.
        ' Mapping "ab" to "ba" on "ab" yields "aa", not "ba". Characters with no counterpart in
        ' cReplaceWith are deleted.
        For posBuscar = 0 To cSearchFor.Length - 1
            If cReplaceWith.Length <= posBuscar Then
                cReplaza = ""
            Else
                cReplaza = cReplaceWith(posBuscar).ToString
            End If

            cResult = FX_StrTran(cResult, cSearchFor(posBuscar).ToString, cReplaza)
        Next

        Return cResult

    End Function

    Public Function FX_Replicate(ByVal cExpression As String, ByVal nTimes As Integer) As String
        Dim sb As New System.Text.StringBuilder
        ' nTimes 0 gives an empty string; a negative count makes Insert throw.
        sb.Insert(0, cExpression, nTimes)
        Return sb.ToString
    End Function

    Public Function FX_StrTran(ByVal cSearchIn As String, ByVal cSearchFor As String) As String
        Dim sb As New System.Text.StringBuilder(cSearchIn)
        Return sb.Replace(cSearchFor, " ").ToString
    End Function

    Public Function FX_StrTran(ByVal cSearchIn As String, _
                                  ByVal cSearchFor As String, _
                                  ByVal cReplaceWith As String) As String
        Dim sb As New System.Text.StringBuilder(cSearchIn)
        Return sb.Replace(cSearchFor, cReplaceWith).ToString

    End Function

    Public Function FX_StrTran(ByVal cSearchIn As String, _
                                  ByVal cSearchFor As String, _
                                  ByVal cReplaceWith As String, _
                                  ByVal nStartoccurence As Integer, _
                                  ByVal nCount As Integer) As String

        Dim sb As New System.Text.StringBuilder(cSearchIn)
        Return sb.Replace(cSearchFor, cReplaceWith, nStartoccurence, nCount).ToString

    End Function

#End Region

#Region "Dates"

    'Esta función toma un año y un mes y te devuelve el último día del mes
    Public Function FX_UltimoDiaMes(ByVal nAnno As Integer, _
                                         ByVal nMes As Integer) As Date
        ' Starts on the 28th, which every month has, and steps forward one day at a time until the
        ' month changes. For February of a leap year the 29th stays in the month and the 1st of
        ' March ends the loop.
        Dim dFecha As Date = Nothing
        Try
            'Partimos de la base que todos los mes de todos los años tienen al menos 28 días
            dFecha = FX_Ctod("28/" & nMes.ToString & "/" & nAnno.ToString)

            'Buscamos uno a uno...
            Dim nContador As Integer
            For nContador = 1 To 10
                'Avanzamos un día
                dFecha = DateAdd(DateInterval.Day, 1, dFecha)

                'Si antes de la fecha era el mes 2 y ya ahora muestra que es el mes 3 o cualquier otro mes mayor entonces ya salto de mes
                If Month(dFecha) <> nMes Then Exit For
            Next

            ' The loop stops on the first day of the next month, so one day back is the last day
            ' of nMes.
            dFecha = DateAdd(DateInterval.Day, -1, dFecha)

        Catch ex As Exception

        End Try

        'Aquí tenemos la fecha del último día 
        Return dFecha

    End Function

    'Esta función convierte una cadena dd/mm/aaaa en fecha
    Public Function FX_Ctod(ByVal cFecha As String) As Date
        ' Splits at the first two slashes, zero-pads a one-digit day or month and turns a
        ' two-digit year yy into 20yy. It then parses with es-ES, which reads the day before the
        ' month. Text without two slashes goes to the parser unchanged.
        Dim cAnno, cDia, cMes As String
        Dim dFecha As Date = Nothing
        Dim nPos As Integer
        Dim oCulture As New System.Globalization.CultureInfo("es-ES", True)

        nPos = FX_At("/", cFecha)
        Dim ex As Exception
        If nPos <> 0 Then
            cDia = FX_SubStr(cFecha, 1, nPos - 1)
            cFecha = FX_SubStr(cFecha, nPos + 1)

            nPos = FX_At("/", cFecha)
            If nPos <> 0 Then
                cMes = FX_SubStr(cFecha, 1, nPos - 1)
                cAnno = FX_SubStr(cFecha, nPos + 1)

                If FX_Len(cDia) = 1 Then
                    cDia = "0" & cDia
                End If
                If FX_Len(cMes) = 1 Then
                    cMes = "0" & cMes
                End If
                If FX_Len(cAnno) = 2 Then
                    cAnno = "20" & cAnno
                End If

                cFecha = cDia & "/" & cMes & "/" & cAnno
            End If
        End If

        ' A parse failure is swallowed and the result stays Nothing, which is Date.MinValue.
        Try
            dFecha = Date.Parse(cFecha, oCulture)
        Catch ex
        End Try

        Return dFecha
    End Function

    Public Function FX_SQL_TTOC(ByVal dFechaHora As Date) As String
        ' Gives month/day/year with no zero padding, a 24-hour clock and no seconds, so hour 9 and
        ' minute 5 give "9:5". The quotes make it a SQL literal.
        Return "'" & dFechaHora.Month.ToString & "/" & dFechaHora.Day.ToString() & "/" & dFechaHora.Year.ToString() & " " & dFechaHora.Hour.ToString & ":" & dFechaHora.Minute.ToString & "'"
    End Function
    Public Function FX_SQL_DTOC(ByVal dFecha As Date) As String
        ' Gives month/day/year without zero padding, quoted as a SQL literal. The time of day is
        ' dropped.
        Return "'" & dFecha.Month.ToString & "/" & dFecha.Day.ToString() & "/" & dFecha.Year.ToString() & "'"
    End Function
#End Region

    Public Function FX_SQL_STR(ByVal cNumber As String) As String
        ' Turns "1.234,50" into "1234.50". Points must be removed before commas become points,
        ' otherwise the new decimal point would be removed too.
        cNumber = FX_ChrTran(cNumber, ".", "")
        cNumber = FX_ChrTran(cNumber, ",", ".")
        Return cNumber
    End Function

#Region "Privados"

#Region "getfile"
    Private Function __GetFile(ByVal tcFilter As String, _
                                 ByVal tnFilterIndex As Integer, _
                                 ByVal tcTitle As String) As String
        Dim cPath As String = ""
        Dim cFilter, cTitle As String
        Dim nIndex As Integer = 2

        'Aquí se definen los valores por default
        cFilter = "Archivos de texto (*.txt)|*.txt|Todos los archivos (*.*)|*.*"
        cTitle = "Abrir"

        'Si el filtro no es vacío, entonces le cambiamos los valores por los default
        If tcFilter.Length > 0 Then
            cFilter = tcFilter
            nIndex = 1
        End If

        If tcTitle.Length > 0 Then
            cTitle = tcTitle
        End If

        Dim oDlg As New System.Windows.Forms.OpenFileDialog

        'Le asignamos el filtro al dialogo
        oDlg.Filter = cFilter

        'Le asignamos el índice del filtro a seleccinar
        oDlg.FilterIndex = nIndex

        'Le ponemos un título al diálogo
        oDlg.Title = cTitle

        oDlg.RestoreDirectory = True
        If oDlg.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            cPath = oDlg.FileName
        End If
        Return cPath
    End Function
#End Region

#Region "At"
    ''' <summary>
    ''' Returns the 1-based position of the nOccurence-th match, or 0 when there are fewer matches
    ''' or nOccurence is below 1. nMode 1 searches forward from the start; any other value searches
    ''' backward from the end.
    ''' </summary>
    Private Function __at(ByVal cSearchFor As String, _
                    ByVal cSearchIn As String, _
                    ByVal nOccurence As Integer, _
                    ByVal nMode As Integer) As Integer
        Dim nContador As Integer = 0
        Dim nRepetition As Integer = 0
        Dim nPos As Integer = 0

        'La posición en automático
        If nMode = 1 Then
            nPos = 0
        Else
            nPos = cSearchIn.Length
        End If

        'Recorremos cada ocurrencia
        For y As Integer = 1 To nOccurence
            'Buscamos la siguiente ocurrencia según el modo
            If nMode = 1 Then
                nPos = cSearchIn.IndexOf(cSearchFor, nPos)
            Else
                nPos = cSearchIn.LastIndexOf(cSearchFor, nPos)
            End If

            'Si no se encuentra, quemamos nave
            If nPos < 0 Then
                Exit For
            End If

            nRepetition += 1
            If nRepetition = nOccurence Then Return nPos + 1

            'Aquí corremos la posición de inicio para el próximo loop
            If nMode = 1 Then
                ' Advancing by one lets matches overlap: the second "aa" in "aaa" is found at 2.
                nPos = nPos + 1
            Else
                nPos = nPos - 1
            End If
        Next
        Return 0
    End Function
#End Region

#End Region

End Class
