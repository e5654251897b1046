Option Strict Off
Imports System.Data

''' <summary>
''' The six numeric comparison operators for search filters; ids 1 to 6 are the Value constants.
''' </summary>
Public Class CboNumberTable
    'Registro de la tabla de valores de ayuda válidos (desde cmbNumeric.valuemembres)
    Private _dtTableValues As System.Data.DataTable
    Public Const ValueIgual As Byte = 1
    Public Const ValueDistinto As Byte = 2
    Public Const ValueMayorIgual As Byte = 3
    Public Const ValueMenorIgual As Byte = 4
    Public Const ValueMayor As Byte = 5
    Public Const ValueMenor As Byte = 6

    ''' <summary>
    ''' Devuelve el Objeto datatable con la definición de cboNumber utilizado en el sistema
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property dtTableValues() As System.Data.DataTable
        Get
            Return _dtTableValues
        End Get
        Set(ByVal value As System.Data.DataTable)
            _dtTableValues = value
        End Set
    End Property

    ''' <summary>
    ''' Constructor por defecto que genera la información predeterminada de la tabla
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        Dim otable As System.Data.DataTable
        Dim odd As DataColumnCollection
        ' Creamos la tabla vacia
        ''''''''''''''''''''''''''
        dtTableValues = New System.Data.DataTable("TMP_CBONUMBER")
        otable = dtTableValues
        odd = otable.Columns
        ' Definimos las columnas
        odd.Add("id", GetType(Byte))
        odd.Add("cbotext", GetType(String))
        odd.Add("cbotext2", GetType(String))
        odd.Add("sqlvalue", GetType(String))
        ' Cargamos los valores
        otable.Rows.Add(ValueIgual, "Igual", "=", " and {0} = {1}")
        otable.Rows.Add(ValueDistinto, "Distinto", "<>", " and {0} <> {1}")
        otable.Rows.Add(ValueMayorIgual, "Mayor o igual", ">=", " and {0} >= {1}")
        otable.Rows.Add(ValueMenorIgual, "Menor o igual", "<=", " and {0} <= {1}")
        otable.Rows.Add(ValueMayor, "Mayor", ">", " and {0} > {1}")
        otable.Rows.Add(ValueMenor, "Menor", "<", " and {0} < {1}")
        'puntero
        otable = Nothing
    End Sub
    ''' <summary>
    ''' Devuelve el valor de selección para a where en función del valor de cbonumber y su decimalaje
    ''' </summary>
    ''' <param name="id">Id de cbonumber</param>
    ''' <param name="Field">Nombre del campo que se hará la compativilidad desde Sql, debe estar calificada cuando así se espere</param>
    ''' <param name="Value">Valor numérico a contrastar</param>
    ''' <param name="Decimals">Número de decimales reales e visible del campo (cuando agregatefunction = avg|none y el decimales visible del DataColumn.)</param>
    ''' <returns>Cadena con la definición de Where Sql</returns>
    ''' <remarks></remarks>
    Public Function M_GetSqlValue(ByVal id As Integer, ByVal Field As String, ByVal Value As Double, Optional ByVal Decimals As Byte = 2) As String
        Dim oRows() As DataRow
        oRows = dtTableValues.Select("id = " & id)
        If oRows.Length = 1 Then
            ' Example: id 3, Field "t.qty", Value 12.5, Decimals 2 gives " and t.qty >= 12.50"
            ' under any culture; "F" formatting uses the invariant culture. An
            ' unknown id gives an empty string, adding no condition.
            Return String.Format(CStr(oRows(0).Item(3)).TrimEnd, Field, Value.ToString("F" & Decimals.ToString, System.Globalization.CultureInfo.InvariantCulture))
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' Devuelve un valor de la tabla, unicamente para la extracción va Field)
    ''' </summary>
    ''' <param name="id">Id de cbonumber</param>
    ''' <param name="nField">Posición del valor a extraer</param>
    ''' <returns>Devuelve el valor de la columna solicitada</returns>
    ''' <remarks></remarks>
    Public Function M_GetFieldValue(ByVal id As Integer, ByVal nField As Integer) As String
        Dim oRows() As DataRow
        oRows = dtTableValues.Select("id = " & id)
        If oRows.Length = 1 Then
            ' nField is a column index from 0 to 3 (id, cbotext, cbotext2, sqlvalue); an unknown
            ' id gives an empty string.
            Return CStr(oRows(0).Item(nField)).TrimEnd
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' Función que devuelve un objeto DataTable con una copia parcial de los valores de cboNumberTable en función de los id pasados en Values
    ''' </summary>
    ''' <param name="Values">Lista de valores que se pasarán como condición de id. (1,2,3'</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetCopy(ByVal Values As String) As DataTable
        ' Values is a comma-separated id list, e.g. "1,2,5" keeps =, <> and >. Clone copies only
        ' the columns; ImportRow then adds the matching rows.
        Dim oTabNew As DataTable = Me.dtTableValues.Clone
        For Each dr As DataRow In Me.dtTableValues.Select("id in (" & Values & ")")
            oTabNew.ImportRow(dr)
        Next
        Return oTabNew
    End Function

End Class
