Imports System.Data.SqlClient

Namespace Facturas

    ''' <summary>
    ''' Cabecera de una factura recibida, la que necesitan sus pagos (gemela de FacturaEmitidaCab).
    ''' </summary>
    Public Class FacturaRecibidaCab

        Public Shared P_Data As BrisaNex.BrisaNex

        Public Property ifr_id As Integer
        Public Property ifr_acy_id As Integer
        Public Property ifr_facdex As Date
        Public Property ifr_eminum As String
        Public Property ifr_eminif As String
        Public Property ifr_eminom As String
        Public Property ifr_ge1_em As Short
        Public Property ifr_std_em As Byte
        Public Property ifr_factot As Decimal
        Public Property ifr_stc_id As Byte

        Private Const sqlFacturaRecibida As String = "select ifr_acy_id, ifr_facdex, ifr_eminum, ifr_eminif, ifr_eminom, ifr_ge1_em, ifr_std_em, ifr_factot from Inv_Recibida where ifr_id = @loifrid"
        Private Const sqlBuscaFacturaRecibida As String = "select ifr_id from Inv_Recibida where ifr_acy_id = @loacyid and ifr_facdex = @lofecha and ifr_eminif = @lonifemi and ifr_ge1_em = @loge1emi and ifr_eminum = @lonumber"

        ''' <summary>
        ''' Lee la cabecera por ifr_id; sin fila, los campos quedan como estaban.
        ''' </summary>
        Public Sub CargaFacturaRow()
            Dim loGes As List(Of Object) = P_Data.M_DBSQLExecReader(sqlFacturaRecibida, {New SqlParameter("loifrid", ifr_id)})
            If loGes IsNot Nothing AndAlso loGes.Count > 0 Then
                ifr_acy_id = CInt(loGes(0))
                ifr_facdex = CDate(loGes(1))
                ifr_eminum = CStr(loGes(2)).TrimEnd
                ifr_eminif = CStr(loGes(3)).TrimEnd
                ifr_eminom = CStr(loGes(4)).TrimEnd
                ifr_ge1_em = CShort(loGes(5))
                ifr_std_em = CByte(loGes(6))
                ifr_factot = CDec(loGes(7))
            End If
        End Sub

        ''' <summary>
        ''' Busca la factura por empresa, fecha de expedición, emisor y número; con varias queda la
        ''' última leída y sin ninguna ifr_id no cambia. La búsqueda va por P_Data.
        ''' </summary>
        Public Sub M_Busca(ByRef oConn As SqlConnection)
            Dim lotbl As DataTable = P_Data.M_DBSQLExec(sqlBuscaFacturaRecibida, "TMP_BUSCAFRARECIBIDA", False, False,
                {New SqlParameter("loacyid", ifr_acy_id), New SqlParameter("lofecha", ifr_facdex.Date), New SqlParameter("lonifemi", If(ifr_eminif, String.Empty)),
                 New SqlParameter("loge1emi", CInt(ifr_ge1_em)), New SqlParameter("lonumber", If(ifr_eminum, String.Empty))})
            If lotbl IsNot Nothing Then
                For Each oRow As DataRow In lotbl.Rows
                    ifr_id = CInt(oRow(0))
                Next
            End If
        End Sub

        Private Const sqlBuscaDatosAdicionales As String = "select ifr_stc_id, ifr_factot, ifr_eminom from Inv_Recibida where ifr_id = @loifrid"

        ''' <summary>
        ''' Tipo, total y nombre del emisor de la factura ya guardada, para las listas de la
        ''' importación. Un tipo 0 se toma como no leído.
        ''' </summary>
        Public Sub M_CargaDatosAdicionales(ByRef oData As BrisaNex.BrisaNex)
            If ifr_stc_id = 0 Then
                Dim loGes As List(Of Object) = oData.M_DBSQLExecReader(sqlBuscaDatosAdicionales, {New SqlParameter("loifrid", ifr_id)})
                If loGes IsNot Nothing AndAlso loGes.Count > 0 Then
                    ifr_stc_id = CByte(loGes(0))
                    ifr_factot = CDec(loGes(1))
                    ifr_eminom = CStr(loGes(2)).TrimEnd
                End If
            End If
        End Sub

    End Class

End Namespace
