' Stand-in for the tax agencies' SOAP web services, written from the project's proxies
' (CyriNexClass/src/alvirio*): the operations. Names and namespaces follow the proxies'
' pattern: <base>/SuministroLR.xsd SuministroLR<X> / BajaLR<X> -> <base>/RespuestaSuministro.xsd
' RespuestaLR<X> / RespuestaLRBaja<X>; <base>/ConsultaLR.xsd ConsultaLR<X> (ConsultaCobros,
' ConsultaPagos, ConsultaInmueblesAdicionales) -> <base>/RespuestaConsultaLR.xsd Respuesta<name>.
' Inner types stay in <base>/SuministroInformacion.xsd as the request carries them.
Imports System.Globalization
Imports System.Security.Cryptography


''' <summary>What a book's query answer carries, as the proxies' RegistroRespuestaConsulta* classes show.</summary>
Public Class Libro
    ''' <summary>Data element of a query record (DatosFacturaEmitida, DatosCobroMetalico...).</summary>
    Public Datos As String
    ''' <summary>Child of the submitted record that holds the data; Nothing = the record's own children.</summary>
    Public Origen As String
    ''' <summary>The data element's children are in the query-response namespace (types of that schema).</summary>
    Public HijosRespuesta As Boolean
    ''' <summary>Children whose own children are in the query-response namespace too (anonymous types).</summary>
    Public Profundos As String() = {}
    ''' <summary>State element of a query record; Nothing = none.</summary>
    Public Estado As String
    Public ConIDFactura As Boolean = True
    ''' <summary>For books that accumulate (collections, payments): the element of each item.</summary>
    Public Partes As String
    Public Renombrar As New Dictionary(Of String, String)
End Class

Public Module Agencia

    Public Const MaxRegistros As Integer = 10000
    Private ReadOnly oAlmacen As New Almacen()
    Private ReadOnly oBloqueo As New Object()

    Private Function ObtenerLibro(ByVal cLibro As String) As Libro
        Select Case cLibro
            Case "FacturasEmitidas"
                Return New Libro With {.Datos = "DatosFacturaEmitida", .Origen = "FacturaExpedida", .HijosRespuesta = True, .Profundos = {"TipoDesglose"}, .Estado = "EstadoFactura"}
            Case "FacturasRecibidas"
                Return New Libro With {.Datos = "DatosFacturaRecibida", .Origen = "FacturaRecibida", .HijosRespuesta = True, .Estado = "EstadoFactura"}
            Case "BienesInversion"
                Return New Libro With {.Datos = "DatosBienInversion", .Origen = "BienesInversion", .Estado = "EstadoFactura"}
            Case "DetOperacionIntracomunitaria"
                Dim oLibro = New Libro With {.Datos = "DatosDetOperIntracomunitarias", .HijosRespuesta = True, .Estado = "EstadoFactura"}
                oLibro.Renombrar.Add("OperacionIntracomunitaria", "DetOperIntracomunitarias")
                Return oLibro
            Case "CobrosMetalico"
                Return New Libro With {.Datos = "DatosCobroMetalico", .HijosRespuesta = True, .Estado = "EstadoCobroMetalico", .ConIDFactura = False}
            Case "AgenciasViajes"
                Return New Libro With {.Datos = "DatosAgenciasViajes", .HijosRespuesta = True, .Estado = "EstadoAgenciasViajes", .ConIDFactura = False}
            Case "OperacionesSeguros"
                Return New Libro With {.Datos = "DatosOperacionesSeguros", .HijosRespuesta = True, .Estado = "EstadoOperacionesSeguros", .ConIDFactura = False}
            Case "CobrosEmitidas"
                Return New Libro With {.Datos = "DatosCobro", .Partes = "Cobro"}
            Case "PagosRecibidas"
                Return New Libro With {.Datos = "DatosPago", .Partes = "Pago"}
            Case "InmueblesAdicionales"
                Return New Libro With {.Datos = "DatosInmueblesAdicionales", .Partes = "DetalleInmueble"}
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>The intra-community book is named ...DetOperacionIntracomunitaria in sends and
    ''' ...DetOperIntracomunitarias in queries.</summary>
    Private Function NormalizarLibro(ByVal cNombre As String) As String
        If cNombre.StartsWith("DetOper") Then Return "DetOperacionIntracomunitaria"
        Return cNombre
    End Function

    Public Function Despachar(ByVal oPeticion As XElement, ByVal cRuta As String) As XElement
        Dim cNombre = oPeticion.Name.LocalName
        Dim cNs = oPeticion.Name.NamespaceName
        Dim nBarra = cNs.LastIndexOf("/"c)
        If nBarra < 0 Then Throw New FaltaSoap("Client", "Codigo[4002].Espacio de nombres desconocido: " & cNs)
        Dim cBase = cNs.Substring(0, nBarra)
        ' AEAT and Navarra share the schemas; Navarra is told apart by its endpoint path.
        Dim cAgencia = cBase & If(cRuta.ToLowerInvariant().Contains("navarra"), "|navarra", "")

        Dim cLibro As String = Nothing
        Dim nTipo As Integer ' 1 alta/modificación, 2 baja, 3 consulta
        If cNombre.StartsWith("SuministroLR") Then
            nTipo = 1 : cLibro = cNombre.Substring(12)
        ElseIf cNombre.StartsWith("BajaLR") Then
            nTipo = 2 : cLibro = cNombre.Substring(6)
        ElseIf cNombre.StartsWith("AnulacionLR") Then
            nTipo = 2 : cLibro = cNombre.Substring(11)
        ElseIf cNombre = "ConsultaCobros" Then
            nTipo = 3 : cLibro = "CobrosEmitidas"
        ElseIf cNombre = "ConsultaPagos" Then
            nTipo = 3 : cLibro = "PagosRecibidas"
        ElseIf cNombre = "ConsultaInmueblesAdicionales" Then
            nTipo = 3 : cLibro = "InmueblesAdicionales"
        ElseIf cNombre.StartsWith("ConsultaLR") Then
            nTipo = 3 : cLibro = cNombre.Substring(10)
        End If
        Dim oLibro = If(cLibro Is Nothing, Nothing, ObtenerLibro(NormalizarLibro(cLibro)))
        ' Collections, payments and additional properties have no cancellation.
        If oLibro Is Nothing OrElse (nTipo = 2 AndAlso oLibro.Partes IsNot Nothing) Then
            Throw New FaltaSoap("Client", "Codigo[4002].Operación no admitida: " & cNombre)
        End If
        cLibro = NormalizarLibro(cLibro)

        SyncLock oBloqueo
            If nTipo = 3 Then Return Consultar(oPeticion, cBase, cAgencia, cLibro, oLibro)
            Return Suministrar(oPeticion, cBase, cAgencia, cLibro, oLibro, nTipo = 2)
        End SyncLock
    End Function

    ''' <summary>NIF of the header's titular, checked: a bad header refuses the whole request.</summary>
    Private Function TitularNif(ByVal oPeticion As XElement) As String
        Dim oCab = Hijo(oPeticion, "Cabecera")
        If oCab Is Nothing Then Throw New FaltaSoap("Client", "Codigo[4101].Falta la cabecera (Cabecera)")
        Dim cVersion = Texto(Hijo(oCab, "IDVersionAlvirio"))
        If cVersion IsNot Nothing AndAlso cVersion <> "1.1" Then
            Throw New FaltaSoap("Client", "Codigo[4102].Versión de esquema no admitida: " & cVersion)
        End If
        Dim cNif = Texto(Hijo(Hijo(oCab, "Titular"), "NIF"))
        If Not NifValido(cNif) Then
            Throw New FaltaSoap("Client", "Codigo[4104].El NIF del titular no es válido: " & cNif)
        End If
        Return cNif.ToUpperInvariant()
    End Function

    ''' <summary>Copies an element under a new name. With oNsHijos its children move to that
    ''' namespace too (and, for the names in aProfundos, their children); otherwise the
    ''' descendants keep the namespaces they came with.</summary>
    Private Function Copiar(ByVal oOrigen As XElement, ByVal oNombre As XName, ByVal oNsHijos As XNamespace,
                            Optional ByVal aProfundos As String() = Nothing) As XElement
        Dim oCopia As New XElement(oNombre, oOrigen.Attributes().Where(Function(a) Not a.IsNamespaceDeclaration))
        For Each oNodo In oOrigen.Nodes()
            Dim oHijo = TryCast(oNodo, XElement)
            If oHijo Is Nothing Then
                oCopia.Add(oNodo)
            ElseIf oNsHijos Is Nothing Then
                oCopia.Add(New XElement(oHijo))
            Else
                Dim bProfundo = aProfundos IsNot Nothing AndAlso aProfundos.Contains(oHijo.Name.LocalName)
                oCopia.Add(Copiar(oHijo, oNsHijos + oHijo.Name.LocalName, If(bProfundo, oNsHijos, Nothing), aProfundos))
            End If
        Next
        Return oCopia
    End Function

    Private Function Persona(ByVal oPersona As XElement) As String
        Return If(Texto(Descendiente(oPersona, "NIF")), Texto(Descendiente(oPersona, "ID")))
    End Function

    ''' <summary>Identity of a record: invoice (issuer, number, date), asset, counterpart and
    ''' operation key, and the year where the record is yearly.</summary>
    Private Function Identidad(ByVal oReg As XElement) As String
        Dim aPartes As New List(Of String)
        Dim oIdf = Hijo(oReg, "IDFactura")
        If oIdf IsNot Nothing Then
            aPartes.Add(String.Join("/", Persona(Hijo(oIdf, "IDEmisorFactura")),
                                    If(Texto(Hijo(oIdf, "NumSerieFacturaEmisor")), "").ToUpperInvariant(),
                                    Texto(Hijo(oIdf, "FechaExpedicionFacturaEmisor"))))
        End If
        Dim cBien = Texto(Descendiente(oReg, "IdentificacionBien"))
        If cBien IsNot Nothing Then aPartes.Add("B:" & cBien.ToUpperInvariant())
        If oIdf Is Nothing Then
            aPartes.Add("C:" & Persona(Hijo(oReg, "Contraparte")))
            aPartes.Add("O:" & Texto(Hijo(oReg, "ClaveOperacion")))
        End If
        If oIdf Is Nothing OrElse cBien IsNot Nothing Then
            aPartes.Add("E:" & Texto(Descendiente(Hijo(oReg, "PeriodoLiquidacion"), "Ejercicio")))
        End If
        Return String.Join("|", aPartes)
    End Function

    Private Function NuevoCsv() As String
        Const Letras As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        Dim aBytes(15) As Byte
        Using oRng = RandomNumberGenerator.Create()
            oRng.GetBytes(aBytes)
        End Using
        Return New String(aBytes.Select(Function(b) Letras(b Mod Letras.Length)).ToArray())
    End Function

    Private Function Marca(ByVal dMomento As DateTime) As String
        Return dMomento.ToString("dd-MM-yyyy HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>SuministroLR* (alta, TipoComunicacion A0; modificación A1...) and BajaLR*.</summary>
    Private Function Suministrar(ByVal oPeticion As XElement, ByVal cBase As String, ByVal cAgencia As String,
                                 ByVal cLibro As String, ByVal oLibro As Libro, ByVal bBaja As Boolean) As XElement
        Dim RS As XNamespace = cBase & "/RespuestaSuministro.xsd"
        Dim SI As XNamespace = cBase & "/SuministroInformacion.xsd"
        Dim cTitular = TitularNif(oPeticion)
        Dim oCab = Hijo(oPeticion, "Cabecera")
        Dim cTipoCom = Texto(Hijo(oCab, "TipoComunicacion"))
        Dim aRegistros = oPeticion.Elements().Where(Function(e) e.Name.LocalName.StartsWith("RegistroLR")).ToList()
        If aRegistros.Count = 0 Then Throw New FaltaSoap("Client", "Codigo[4108].La petición no contiene registros")
        If aRegistros.Count > MaxRegistros Then
            Throw New FaltaSoap("Client", String.Format("Codigo[4109].El número de registros ({0}) supera el máximo de {1}", aRegistros.Count, MaxRegistros))
        End If

        Dim dAhora = DateTime.Now
        Dim cCsv = NuevoCsv()
        Dim aLineas As New List(Of XElement)
        Dim aClavesEnvio As New HashSet(Of String)
        Dim aBajasBienes As New List(Of Registro)
        Dim nAceptados, nRechazados As Integer
        For Each oReg In aRegistros
            Dim oRes = Comprobar(oReg, oLibro, bBaja)
            Dim cClave = Identidad(oReg)
            ' A capital good's cancellation carries the invoice and the year only
            ' (AeatGetBienInversionBaja), one line per good: it cancels the goods kept for that
            ' invoice in that year, and a further line of the send finds those it cancelled.
            Dim bBajaBienes = bBaja AndAlso cLibro = "BienesInversion" AndAlso Descendiente(oReg, "IdentificacionBien") Is Nothing
            If oRes.Estado <> "Incorrecto" AndAlso oLibro.Partes Is Nothing AndAlso Not aClavesEnvio.Add(cClave) AndAlso Not bBajaBienes Then
                oRes = Resultado.Incorrecto("3000", "Registro duplicado en el mismo envío")
            End If
            Dim oExiste As Registro = Nothing
            Dim aBienes As List(Of Registro) = Nothing
            If oRes.Estado <> "Incorrecto" AndAlso oLibro.Partes Is Nothing Then
                oExiste = oAlmacen.Buscar(cAgencia, cLibro, cTitular, cClave)
                If bBajaBienes Then
                    Dim cEjercicio = Texto(Hijo(Hijo(oReg, "PeriodoLiquidacion"), "Ejercicio"))
                    aBienes = oAlmacen.Listar(cAgencia, cLibro, cTitular).FindAll(Function(r) r.Clave.StartsWith(cClave & "|B:") AndAlso r.Ejercicio = cEjercicio AndAlso (r.Estado <> "Anulada" OrElse aBajasBienes.Contains(r)))
                    oExiste = aBienes.FirstOrDefault()
                End If
                Dim bVigente = oExiste IsNot Nothing AndAlso (oExiste.Estado <> "Anulada" OrElse aBajasBienes.Contains(oExiste))
                If bBaja AndAlso Not bVigente Then
                    oRes = Resultado.Incorrecto("3002", "No existe el registro que se quiere dar de baja")
                ElseIf Not bBaja AndAlso cTipoCom = "A0" AndAlso bVigente Then
                    oRes = Resultado.Incorrecto("3000", "Registro duplicado: ya fue dado de alta (CSV {0})", oExiste.Csv)
                ElseIf Not bBaja AndAlso cTipoCom IsNot Nothing AndAlso cTipoCom <> "A0" AndAlso Not bVigente Then
                    oRes = Resultado.Incorrecto("3001", "No existe el registro que se quiere modificar")
                End If
            End If

            If oRes.Estado = "Incorrecto" Then
                nRechazados += 1
            Else
                nAceptados += 1
                For Each oGuardar In If(aBienes, New List(Of Registro) From {oExiste})
                    Guardar(oReg, oLibro, oGuardar, bBaja, oRes, cAgencia, cLibro, cTitular, cClave, cCsv, dAhora)
                Next
                If aBienes IsNot Nothing Then aBajasBienes.AddRange(aBienes)
            End If
            aLineas.Add(Linea(oReg, RS, oRes, cCsv))
        Next

        Dim cEstadoEnvio = If(nRechazados = 0 AndAlso aLineas.All(Function(l) Texto(Hijo(l, "EstadoRegistro")) = "Correcto"), "Correcto",
                              If(nAceptados = 0, "Incorrecto", "ParcialmenteCorrecto"))
        Dim oRespuesta As New XElement(RS + (If(bBaja, "RespuestaLRBaja", "RespuestaLR") & cLibro))
        If nAceptados > 0 Then oRespuesta.Add(New XElement(RS + "CSV", cCsv))
        oRespuesta.Add(New XElement(RS + "DatosPresentacion",
                                    New XElement(SI + "NIFPresentador", cTitular),
                                    New XElement(SI + "TimestampPresentacion", Marca(dAhora))))
        oRespuesta.Add(Copiar(oCab, RS + "Cabecera", Nothing))
        oRespuesta.Add(New XElement(RS + "EstadoEnvio", cEstadoEnvio))
        oRespuesta.Add(aLineas)
        Console.WriteLine("  {0} {1} titular {2}: {3} aceptados, {4} rechazados", If(bBaja, "baja", "alta/modif."), cLibro, cTitular, nAceptados, nRechazados)
        Return oRespuesta
    End Function

    Private Sub Guardar(ByVal oReg As XElement, ByVal oLibro As Libro, ByVal oExiste As Registro, ByVal bBaja As Boolean,
                        ByVal oRes As Resultado, ByVal cAgencia As String, ByVal cLibro As String, ByVal cTitular As String,
                        ByVal cClave As String, ByVal cCsv As String, ByVal dAhora As DateTime)
        If bBaja Then
            oExiste.Estado = "Anulada"
            oExiste.Codigo = Nothing
            oExiste.Descripcion = Nothing
            oExiste.TimestampModificacion = Marca(dAhora)
            Return
        End If
        Dim oPeriodo = Hijo(oReg, "PeriodoLiquidacion")
        Dim aDatos As New List(Of XElement)
        If oLibro.Partes Is Nothing Then
            aDatos.Add(New XElement(oReg))
        Else
            ' Collections, payments and properties accumulate: each item is kept on its own,
            ' with the invoice it belongs to.
            For Each oParte In oReg.Descendants().Where(Function(e) e.Name.LocalName = oLibro.Partes).ToList()
                aDatos.Add(New XElement(oReg.Name, New XElement(Hijo(oReg, "IDFactura")), New XElement(oParte)))
            Next
        End If
        For Each oDatos In aDatos
            oAlmacen.Guardar(New Registro With {
                .Agencia = cAgencia, .Libro = cLibro, .Titular = cTitular,
                .Clave = If(oLibro.Partes Is Nothing, cClave, cClave & "#" & oAlmacen.NuevaSecuencia()),
                .Ejercicio = Texto(Hijo(oPeriodo, "Ejercicio")), .Periodo = Texto(Hijo(oPeriodo, "Periodo")),
                .Datos = oDatos,
                .Estado = If(oRes.Estado = "AceptadoConErrores", "AceptadaConErrores", "Correcta"),
                .Codigo = oRes.Codigo, .Descripcion = oRes.Descripcion,
                .Csv = cCsv, .NifPresentador = cTitular,
                .TimestampPresentacion = If(oExiste IsNot Nothing, oExiste.TimestampPresentacion, Marca(dAhora)),
                .TimestampModificacion = Marca(dAhora)})
        Next
    End Sub

    ''' <summary>RespuestaLinea: the record's identification as sent, the collections it sent, its state
    ''' and error, and the CSV.</summary>
    Private Function Linea(ByVal oReg As XElement, ByVal RS As XNamespace, ByVal oRes As Resultado, ByVal cCsv As String) As XElement
        Dim oLinea As New XElement(RS + "RespuestaLinea")
        For Each cNombre In {"PeriodoLiquidacion", "IDFactura", "Contraparte"}
            Dim oOrigen = Hijo(oReg, cNombre)
            ' The answer's PeriodoLiquidacion is an anonymous type of the response schema.
            If oOrigen IsNot Nothing Then oLinea.Add(Copiar(oOrigen, RS + cNombre, If(cNombre = "PeriodoLiquidacion", RS, Nothing)))
        Next
        Dim cBien = Texto(Descendiente(oReg, "IdentificacionBien"))
        If cBien IsNot Nothing Then oLinea.Add(New XElement(RS + "IdentificacionBien", cBien))
        Dim cClaveOp = Texto(Hijo(oReg, "ClaveOperacion"))
        If cClaveOp IsNot Nothing Then oLinea.Add(New XElement(RS + "ClaveOperacion", cClaveOp))
        Dim oDeclarado = Hijo(oReg, "IdRegistroDeclarado")
        If oDeclarado IsNot Nothing Then oLinea.Add(Copiar(oDeclarado, RS + "IdRegistroDeclarado", Nothing))
        Dim cRef = Texto(Descendiente(oReg, "RefExterna"))
        If cRef IsNot Nothing Then oLinea.Add(New XElement(RS + "RefExterna", cRef))
        ' Collections of issued invoices: DatosPagoCobro holds each sent Cobro as a DatosCobro.
        Dim aCobros = oReg.Descendants().Where(Function(e) e.Name.LocalName = "Cobro").Select(Function(e) Copiar(e, RS + "DatosCobro", Nothing)).ToList()
        If aCobros.Count > 0 Then oLinea.Add(New XElement(RS + "DatosPagoCobro", aCobros))
        oLinea.Add(New XElement(RS + "EstadoRegistro", oRes.Estado))
        If oRes.Codigo IsNot Nothing Then
            oLinea.Add(New XElement(RS + "CodigoErrorRegistro", oRes.Codigo))
            oLinea.Add(New XElement(RS + "DescripcionErrorRegistro", oRes.Descripcion))
        End If
        If oRes.Estado <> "Incorrecto" Then oLinea.Add(New XElement(RS + "CSV", cCsv))
        Return oLinea
    End Function

    ''' <summary>Whether every identifying leaf of the filter block equals the record's.</summary>
    Private Function Coincide(ByVal oFiltro As XElement, ByVal oDatos As XElement, ByVal bConFechas As Boolean) As Boolean
        Dim aCampos = {"NIF", "ID", "NumSerieFacturaEmisor", "IdentificacionBien", "FechaExpedicionFacturaEmisor"}
        For Each e In oFiltro.DescendantsAndSelf().Where(Function(x) Not x.HasElements AndAlso aCampos.Contains(x.Name.LocalName))
            If Not bConFechas AndAlso e.Name.LocalName.StartsWith("Fecha") Then Continue For
            Dim cNombre = e.Name.LocalName
            Dim cValor = e.Value.Trim()
            If Not oDatos.Descendants().Any(Function(d) d.Name.LocalName = cNombre AndAlso String.Equals(d.Value.Trim(), cValor, StringComparison.OrdinalIgnoreCase)) Then
                Return False
            End If
        Next
        Return True
    End Function

    Private Function CumpleFiltro(ByVal oReg As Registro, ByVal oFiltro As XElement) As Boolean
        If oFiltro Is Nothing Then Return True
        Dim oPeriodo = Hijo(oFiltro, "PeriodoLiquidacion")
        If oPeriodo IsNot Nothing Then
            Dim cEjercicio = Texto(Hijo(oPeriodo, "Ejercicio"))
            Dim cPeriodo = Texto(Hijo(oPeriodo, "Periodo"))
            If cEjercicio IsNot Nothing AndAlso cEjercicio <> oReg.Ejercicio Then Return False
            If cPeriodo IsNot Nothing AndAlso cPeriodo <> oReg.Periodo Then Return False
        End If
        Dim oIdf = Hijo(oFiltro, "IDFactura")
        If oIdf IsNot Nothing AndAlso Not Coincide(oIdf, Hijo(oReg.Datos, "IDFactura"), True) Then Return False
        Dim oContraparte = Hijo(oFiltro, "Contraparte")
        If oContraparte IsNot Nothing AndAlso oContraparte.HasElements Then
            Dim oSuya = Descendiente(oReg.Datos, "Contraparte")
            If oSuya Is Nothing OrElse Not Coincide(oContraparte, oSuya, False) Then Return False
        End If
        Dim cClaveOp = Texto(Hijo(oFiltro, "ClaveOperacion"))
        If cClaveOp IsNot Nothing AndAlso cClaveOp <> Texto(Hijo(oReg.Datos, "ClaveOperacion")) Then Return False
        Return True
    End Function

    ''' <summary>ConsultaLR* / ConsultaCobros / ConsultaPagos / ConsultaInmueblesAdicionales: the
    ''' kept records of the titular matching the filter, at most 10,000 a page.</summary>
    Private Function Consultar(ByVal oPeticion As XElement, ByVal cBase As String, ByVal cAgencia As String,
                               ByVal cLibro As String, ByVal oLibro As Libro) As XElement
        Dim RC As XNamespace = cBase & "/RespuestaConsultaLR.xsd"
        Dim SI As XNamespace = cBase & "/SuministroInformacion.xsd"
        Dim cTitular = TitularNif(oPeticion)
        Dim cNombre = oPeticion.Name.LocalName
        Dim oFiltro = oPeticion.Elements().FirstOrDefault(Function(e) e.Name.LocalName.StartsWith("Filtro"))
        Dim aLista = oAlmacen.Listar(cAgencia, cLibro, cTitular).Where(Function(r) CumpleFiltro(r, oFiltro)).ToList()

        ' Paging: numeric ClavePaginacion counts pages already read (collections, payments);
        ' otherwise it names the last record read.
        Dim nInicio As Integer
        Dim oClave = Hijo(oFiltro, "ClavePaginacion")
        If oClave IsNot Nothing Then
            Dim nPaginas As Double
            If Double.TryParse(oClave.Value.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, nPaginas) Then
                nInicio = CInt(nPaginas) * MaxRegistros
            Else
                Dim nUltimo = aLista.FindLastIndex(Function(r) Coincide(oClave, r.Datos, True))
                If nUltimo < 0 Then nUltimo = aLista.FindLastIndex(Function(r) Coincide(oClave, r.Datos, False))
                nInicio = nUltimo + 1
            End If
        End If
        Dim aPagina = aLista.Skip(nInicio).Take(MaxRegistros).ToList()
        Dim bMas = nInicio + aPagina.Count < aLista.Count

        Dim oRespuesta As New XElement(RC + ("Respuesta" & cNombre))
        oRespuesta.Add(Copiar(Hijo(oPeticion, "Cabecera"), SI + "Cabecera", Nothing))
        Dim oPeriodo = Hijo(oFiltro, "PeriodoLiquidacion")
        If oPeriodo IsNot Nothing Then oRespuesta.Add(Copiar(oPeriodo, RC + "PeriodoLiquidacion", RC))
        Dim oIdf = Hijo(oFiltro, "IDFactura")
        If oLibro.Partes IsNot Nothing AndAlso oIdf IsNot Nothing Then oRespuesta.Add(Copiar(oIdf, RC + "IDFactura", Nothing))
        oRespuesta.Add(New XElement(RC + "IndicadorPaginacion", If(bMas, "S", "N")))
        oRespuesta.Add(New XElement(RC + "ResultadoConsulta", If(aPagina.Count > 0, "ConDatos", "SinDatos")))
        ' Records are named after the request (RegistroRespuestaConsultaLRFacturasEmitidas...);
        ' the intra-community answer calls them ...LRDetOperIntracomunitarias.
        Dim cRegistro = If(cLibro = "DetOperacionIntracomunitaria", "RegistroRespuestaConsultaLRDetOperIntracomunitarias", "RegistroRespuesta" & cNombre)
        For Each oReg In aPagina
            oRespuesta.Add(RegistroConsulta(oReg, oLibro, RC + cRegistro, RC, SI))
        Next
        If oLibro.Partes IsNot Nothing AndAlso bMas Then
            oRespuesta.Add(New XElement(RC + "ClavePaginacion", nInicio \ MaxRegistros + 1))
        End If
        Console.WriteLine("  consulta {0} titular {1}: {2} de {3} registros", cLibro, cTitular, aPagina.Count, aLista.Count)
        Return oRespuesta
    End Function

    Private Function RegistroConsulta(ByVal oReg As Registro, ByVal oLibro As Libro, ByVal oNombre As XName,
                                      ByVal RC As XNamespace, ByVal SI As XNamespace) As XElement
        Dim oSalida As New XElement(oNombre)
        Dim oIdf = Hijo(oReg.Datos, "IDFactura")
        If oLibro.Partes Is Nothing AndAlso oIdf IsNot Nothing Then oSalida.Add(Copiar(oIdf, RC + "IDFactura", Nothing))

        Dim oNsHijos As XNamespace = If(oLibro.HijosRespuesta, RC, Nothing)
        If oLibro.Partes IsNot Nothing Then
            oSalida.Add(Copiar(Hijo(oReg.Datos, oLibro.Partes), RC + oLibro.Datos, Nothing))
        ElseIf oLibro.Origen IsNot Nothing Then
            Dim oOrigen = Hijo(oReg.Datos, oLibro.Origen)
            If oOrigen IsNot Nothing Then oSalida.Add(Copiar(oOrigen, RC + oLibro.Datos, oNsHijos, oLibro.Profundos))
        Else
            ' The data block is the record itself, less what identifies it in the answer.
            Dim oDatos As New XElement(RC + oLibro.Datos)
            For Each oHijo In oReg.Datos.Elements().Where(Function(e) e.Name.LocalName <> "PeriodoLiquidacion" AndAlso e.Name.LocalName <> "IDFactura")
                Dim cNombre As String = Nothing
                If Not oLibro.Renombrar.TryGetValue(oHijo.Name.LocalName, cNombre) Then cNombre = oHijo.Name.LocalName
                oDatos.Add(Copiar(oHijo, If(oNsHijos, SI) + cNombre, Nothing))
            Next
            oSalida.Add(oDatos)
        End If

        oSalida.Add(New XElement(RC + "DatosPresentacion",
                                 New XElement(SI + "NIFPresentador", oReg.NifPresentador),
                                 New XElement(SI + "TimestampPresentacion", oReg.TimestampPresentacion),
                                 New XElement(SI + "CSV", oReg.Csv)))
        If oLibro.Estado IsNot Nothing Then
            Dim oEstado As New XElement(RC + oLibro.Estado,
                                        New XElement(RC + "TimestampUltimaModificacion", oReg.TimestampModificacion),
                                        New XElement(RC + "EstadoRegistro", oReg.Estado))
            If oReg.Codigo IsNot Nothing Then
                oEstado.Add(New XElement(RC + "CodigoErrorRegistro", oReg.Codigo),
                            New XElement(RC + "DescripcionErrorRegistro", oReg.Descripcion))
            End If
            oSalida.Add(oEstado)
        End If
        Return oSalida
    End Function

End Module

