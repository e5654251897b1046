' Stand-in for the tax agencies' SOAP web services, written from the project's proxies
' (CyriNexClass/src/alvirio*): the in-memory register of the records the agencies accepted.

''' <summary>One record as the agency keeps it: the submitted XML and its presentation data.</summary>
Public Class Registro
    Public Agencia As String
    Public Libro As String
    Public Titular As String
    Public Clave As String
    Public Ejercicio As String
    Public Periodo As String
    ''' <summary>Copy of the submitted RegistroLR* element (for cobros/pagos one collection each).</summary>
    Public Datos As XElement
    ''' <summary>Correcta, AceptadaConErrores or Anulada (EstadoRegistroALVIRIOType of the query schema).</summary>
    Public Estado As String
    Public Codigo As String
    Public Descripcion As String
    Public Csv As String
    Public NifPresentador As String
    Public TimestampPresentacion As String
    Public TimestampModificacion As String
End Class

''' <summary>Records keyed by agency / book / titular / identity (issuer, number, date, period).</summary>
Public Class Almacen
    Private ReadOnly oRegistros As New Dictionary(Of String, Registro)
    Private ReadOnly oOrden As New List(Of Registro)
    Private nSecuencia As Long

    Private Shared Function Llave(ByVal agencia As String, ByVal libro As String, ByVal titular As String, ByVal clave As String) As String
        Return String.Join(ChrW(1), agencia, libro, titular, clave)
    End Function

    Public Function Buscar(ByVal agencia As String, ByVal libro As String, ByVal titular As String, ByVal clave As String) As Registro
        Dim oReg As Registro = Nothing
        oRegistros.TryGetValue(Llave(agencia, libro, titular, clave), oReg)
        Return oReg
    End Function

    ''' <summary>Adds the record, or replaces the one with the same key keeping its place.</summary>
    Public Sub Guardar(ByVal oReg As Registro)
        Dim cLlave = Llave(oReg.Agencia, oReg.Libro, oReg.Titular, oReg.Clave)
        Dim oAnterior As Registro = Nothing
        If oRegistros.TryGetValue(cLlave, oAnterior) Then
            oOrden(oOrden.IndexOf(oAnterior)) = oReg
        Else
            oOrden.Add(oReg)
        End If
        oRegistros(cLlave) = oReg
    End Sub

    ''' <summary>A key for records that only accumulate (collections and payments of an invoice).</summary>
    Public Function NuevaSecuencia() As Long
        nSecuencia += 1
        Return nSecuencia
    End Function

    ''' <summary>The records of one titular in one book, in the order they were received.</summary>
    Public Function Listar(ByVal agencia As String, ByVal libro As String, ByVal titular As String) As List(Of Registro)
        Return oOrden.Where(Function(r) r.Agencia = agencia AndAlso r.Libro = libro AndAlso r.Titular = titular).ToList()
    End Function
End Class

