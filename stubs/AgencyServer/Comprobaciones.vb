' Stand-in for the tax agencies' SOAP web services, written from the project's proxies
' (CyriNexClass/src/alvirio*): the checks made on each submitted record.
Imports System.Globalization
Imports System.Text.RegularExpressions

''' <summary>The outcome of checking one record: state of the answer line and its error.</summary>
Public Class Resultado
    ''' <summary>Correcto, AceptadoConErrores or Incorrecto (EstadoRegistroType).</summary>
    Public Estado As String = "Correcto"
    Public Codigo As String
    Public Descripcion As String

    Public Shared Function Incorrecto(ByVal codigo As String, ByVal texto As String, ByVal ParamArray args As Object()) As Resultado
        Return New Resultado With {.Estado = "Incorrecto", .Codigo = codigo, .Descripcion = String.Format(texto, args)}
    End Function
End Class

Public Module Comprobaciones

    Public Const FormatoFecha As String = "dd-MM-yyyy"
    Private Const LetrasDni As String = "TRWAGMYFPDXBNJZSQVHLCKE"
    Private ReadOnly Periodos As String() = {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "0A"}
    Private ReadOnly ReImporte As New Regex("^-?\d{1,12}(\.\d{1,2})?$")
    Private ReadOnly ReCampoImporte As New Regex("^(Importe|BaseImponible|BaseRectificada|Cuota|TipoImpositivo|TipoRecargoEquivalencia|PorcentCompensacion|ProrrataAnualDefinitiva|Regularizacion)")

    ''' <summary>Spanish NIF: DNI, NIE (X/Y/Z), K/L/M or legal-entity NIF, with its control character.</summary>
    Public Function NifValido(ByVal cNif As String) As Boolean
        If cNif Is Nothing Then Return False
        Dim n = cNif.Trim().ToUpperInvariant()
        If n.Length <> 9 Then Return False
        If Regex.IsMatch(n, "^\d{8}[A-Z]$") Then
            Return LetrasDni(CInt(n.Substring(0, 8)) Mod 23) = n(8)
        End If
        If Regex.IsMatch(n, "^[XYZ]\d{7}[A-Z]$") Then
            Dim nNum = CInt("XYZ".IndexOf(n(0)).ToString() & n.Substring(1, 7))
            Return LetrasDni(nNum Mod 23) = n(8)
        End If
        If Regex.IsMatch(n, "^[KLM]\d{7}[A-Z]$") Then
            Return LetrasDni(CInt(n.Substring(1, 7)) Mod 23) = n(8)
        End If
        If Regex.IsMatch(n, "^[ABCDEFGHJNPQRSUVW]\d{7}[0-9A-J]$") Then
            Dim nSuma As Integer
            For i = 1 To 7
                Dim d = AscW(n(i)) - 48
                If i Mod 2 = 1 Then
                    d *= 2
                    nSuma += d \ 10 + d Mod 10
                Else
                    nSuma += d
                End If
            Next
            Dim nControl = (10 - nSuma Mod 10) Mod 10
            Dim cLetra = "JABCDEFGHI"(nControl)
            Dim cDigito = ChrW(48 + nControl)
            If "PQRSNW".IndexOf(n(0)) >= 0 Then Return n(8) = cLetra
            If "ABEH".IndexOf(n(0)) >= 0 Then Return n(8) = cDigito
            Return n(8) = cLetra OrElse n(8) = cDigito
        End If
        Return False
    End Function

    Public Function FechaValida(ByVal cFecha As String, ByRef dFecha As Date) As Boolean
        Return Date.TryParseExact(If(cFecha, "").Trim(), FormatoFecha, CultureInfo.InvariantCulture, DateTimeStyles.None, dFecha)
    End Function

    Public Function Importe(ByVal cValor As String) As Decimal
        Return Decimal.Parse(cValor.Trim(), NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture)
    End Function

    Public Function Hijo(ByVal e As XElement, ByVal cNombre As String) As XElement
        If e Is Nothing Then Return Nothing
        Return e.Elements().FirstOrDefault(Function(x) x.Name.LocalName = cNombre)
    End Function

    Public Function Descendiente(ByVal e As XElement, ByVal cNombre As String) As XElement
        If e Is Nothing Then Return Nothing
        Return e.Descendants().FirstOrDefault(Function(x) x.Name.LocalName = cNombre)
    End Function

    Public Function Texto(ByVal e As XElement) As String
        Return If(e Is Nothing, Nothing, e.Value.Trim())
    End Function

    ''' <summary>Checks one submitted record. Stops at the first error that rejects it; a third
    ''' party's bad NIF or an ImporteTotal that does not match its bases and quotas only make
    ''' it AceptadoConErrores.</summary>
    Public Function Comprobar(ByVal oReg As XElement, ByVal oLibro As Libro, ByVal bBaja As Boolean) As Resultado
        Dim oIdf = Hijo(oReg, "IDFactura")
        If oLibro.ConIDFactura Then
            If oIdf Is Nothing Then Return Resultado.Incorrecto("1001", "Falta el bloque IDFactura")
            If Descendiente(oIdf, "NIF") Is Nothing AndAlso Descendiente(oIdf, "IDOtro") Is Nothing Then
                Return Resultado.Incorrecto("1001", "Falta la identificación del emisor de la factura (IDEmisorFactura)")
            End If
            For Each cCampo In {"NumSerieFacturaEmisor", "FechaExpedicionFacturaEmisor"}
                If String.IsNullOrEmpty(Texto(Hijo(oIdf, cCampo))) Then Return Resultado.Incorrecto("1001", "Falta el campo {0}", cCampo)
            Next
        ElseIf Hijo(oReg, "Contraparte") Is Nothing Then
            Return Resultado.Incorrecto("1001", "Falta el bloque Contraparte")
        End If

        Dim oPeriodo = Hijo(oReg, "PeriodoLiquidacion")
        If oPeriodo IsNot Nothing Then
            Dim cEjercicio = Texto(Hijo(oPeriodo, "Ejercicio"))
            If cEjercicio Is Nothing OrElse Not Regex.IsMatch(cEjercicio, "^\d{4}$") Then
                Return Resultado.Incorrecto("1002", "El ejercicio '{0}' del periodo de liquidación no es válido", cEjercicio)
            End If
            Dim cPeriodo = Texto(Hijo(oPeriodo, "Periodo"))
            If Not Periodos.Contains(cPeriodo) Then
                Return Resultado.Incorrecto("1002", "El periodo '{0}' del periodo de liquidación no es válido", cPeriodo)
            End If
        ElseIf oLibro.Partes Is Nothing Then
            Return Resultado.Incorrecto("1001", "Falta el bloque PeriodoLiquidacion")
        End If

        If oLibro.Partes IsNot Nothing AndAlso Not bBaja AndAlso Descendiente(oReg, oLibro.Partes) Is Nothing Then
            Return Resultado.Incorrecto("1001", "Falta el bloque {0}", oLibro.Partes)
        End If

        ' A bad NIF in the record's own identification rejects it; a third party's (counterpart,
        ' representative, successor) leaves it accepted with errors, as a census check would.
        Dim oTercero As Resultado = Nothing
        For Each e In oReg.Descendants().Where(Function(x) Not x.HasElements)
            Dim cNombre = e.Name.LocalName
            Dim cValor = e.Value.Trim()
            If cNombre = "NIF" OrElse cNombre = "NIFRepresentante" Then
                If Not NifValido(cValor) Then
                    Dim oError = Resultado.Incorrecto("1104", "El NIF '{0}' del bloque {1} no es válido (formato o carácter de control)", cValor, e.Parent.Name.LocalName)
                    If e.Ancestors().Any(Function(a) a.Name.LocalName = "IDFactura") Then Return oError
                    If oTercero Is Nothing Then
                        oTercero = oError
                        oTercero.Estado = "AceptadoConErrores"
                    End If
                End If
            ElseIf cNombre.StartsWith("Fecha") Then
                Dim dFecha As Date
                If Not FechaValida(cValor, dFecha) Then
                    Return Resultado.Incorrecto("1106", "La fecha '{0}' del campo {1} no es válida (dd-mm-aaaa)", cValor, cNombre)
                End If
                ' The invoice's date, and a collection's or payment's (Fecha), can't be after today.
                If (cNombre = "FechaExpedicionFacturaEmisor" OrElse cNombre = "Fecha") AndAlso dFecha > Date.Today Then
                    Return Resultado.Incorrecto("1107", "La fecha {0} del campo {1} es posterior a la fecha actual", cValor, cNombre)
                End If
            ElseIf ReCampoImporte.IsMatch(cNombre) Then
                If Not ReImporte.IsMatch(cValor) Then
                    Return Resultado.Incorrecto("1108", "El importe '{0}' del campo {1} no es numérico (12 enteros y 2 decimales con punto)", cValor, cNombre)
                End If
            End If
        Next
        For Each oOtro In oReg.Descendants().Where(Function(x) x.Name.LocalName = "IDOtro")
            If String.IsNullOrEmpty(Texto(Hijo(oOtro, "ID"))) OrElse Not Regex.IsMatch(If(Texto(Hijo(oOtro, "CodigoPais")), ""), "^[A-Z]{2}$") Then
                Return Resultado.Incorrecto("1105", "La identificación IDOtro del bloque {0} necesita CodigoPais e ID", oOtro.Parent.Name.LocalName)
            End If
        Next

        If oTercero IsNot Nothing Then Return oTercero
        If Not bBaja Then Return ComprobarTotal(oReg)
        Return New Resultado()
    End Function

    ''' <summary>ImporteTotal of an invoice against the sum of its bases and quotas (1 euro margin).
    ''' Reverse-charge quotas (InversionSujetoPasivo) are not part of what the supplier charges.</summary>
    Private Function ComprobarTotal(ByVal oReg As XElement) As Resultado
        Dim oFactura = If(Hijo(oReg, "FacturaExpedida"), Hijo(oReg, "FacturaRecibida"))
        Dim oTotal = Hijo(oFactura, "ImporteTotal")
        If oTotal Is Nothing Then Return New Resultado()
        Dim aSumandos = {"BaseImponible", "CuotaRepercutida", "CuotaSoportada", "CuotaRecargoEquivalencia",
                         "ImportePorArticulos7_14_Otros", "ImporteTAIReglasLocalizacion"}
        Dim nSuma As Decimal
        Dim bHay As Boolean
        For Each e In oFactura.Descendants().Where(Function(x) aSumandos.Contains(x.Name.LocalName))
            If e.Ancestors().Any(Function(a) a.Name.LocalName = "InversionSujetoPasivo" OrElse a.Name.LocalName = "ImporteRectificacion") Then
                If e.Name.LocalName <> "BaseImponible" OrElse e.Ancestors().Any(Function(a) a.Name.LocalName = "ImporteRectificacion") Then Continue For
            End If
            nSuma += Importe(e.Value)
            bHay = True
        Next
        Dim nTotal = Importe(oTotal.Value)
        If bHay AndAlso Math.Abs(nTotal - nSuma) > 1D Then
            Return New Resultado With {.Estado = "AceptadoConErrores", .Codigo = "2011",
                .Descripcion = String.Format(CultureInfo.InvariantCulture, "El importe total {0:0.00} no coincide con la suma de bases y cuotas {1:0.00}", nTotal, nSuma)}
        End If
        Return New Resultado()
    End Function

End Module

