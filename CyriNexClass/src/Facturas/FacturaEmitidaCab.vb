' Loads and looks up one Inv_Emitida invoice header row, joined to Acc_Company for the issuer
' name, into the ife_ properties. The two loaders work by ife_id, so it must be set first: one
' runs over a caller's SqlConnection, the other through the shared P_Data engine. The two lookups
' do the reverse and fill ife_id from issuer fields. M_CargaDatosAdicionales fills a second
' property group from the same table through an engine passed in.
Imports System.Data
Imports System.Data.SqlClient
Imports BrisaNex

Namespace Facturas
	Public Class FacturaEmitidaCab

		''' <summary>
		''' Shared, so every instance uses the same engine; it must be assigned before
		''' CargaFacturaRow or M_Busca is called.
		''' </summary>
		Public Shared P_Data As BrisaNex.BrisaNex

		Public Property ife_id As Integer
		Public Property ife_acy_id As Integer
		Public Property ife_facdat As Date
		Public Property ife_eminum As String
		Public Property ife_eminif As String
		Public Property ife_eminom As String
		Public Property ife_ge1_em As Short
		Public Property ife_std_em As Byte

		''' <summary>
		''' The {0} slot is filled either with a parameter placeholder or with the id's text itself,
		''' depending on the loader.
		''' </summary>
		Private Const sqlFacturaEmitida As String = "select ife_acy_id, ife_facdat, ife_eminum, ife_eminif, acy_name, ife_ge1_em, ife_std_em from Inv_Emitida Inner join Acc_Company on ife_acy_id = acy_id where ife_id = {0}"
		Private Const sqlFacturaEmitidaParam1 As String = "loifeid"

		Private Const chrParam As Char = "@"c

		Private Const sqlBuscaFacturaEmitida As String = "select ife_id from Inv_Emitida where ife_acy_id = @loacyid and ife_eminif = @loeminif and ife_eminum = @lonumber"
		Private Const sqlBuscaFacturaParam1 As String = "loacyid"
		Private Const sqlBuscaFacturaParam2 As String = "loeminif"
		Private Const sqlBuscaFacturaParam3 As String = "lonumber"

		Public Sub CargaFacturaReader(ByRef oConn As SqlConnection)

			Dim oRes As SqlDataReader

			' Formatting gives "where ife_id = @loifeid", so the id is bound through the parameter
			' below rather than written into the SQL.
			Dim oCmd As New SqlCommand(String.Format(sqlFacturaEmitida, chrParam & sqlFacturaEmitidaParam1), oConn)
			With oCmd.Parameters
				.Add(New SqlParameter(sqlFacturaEmitidaParam1, SqlDbType.Int) With {.Value = ife_id})
			End With
			oRes = oCmd.ExecuteReader()

			If oRes IsNot Nothing Then
				' Only the first row is read; with no rows the properties keep their previous
				' values.
				If oRes.HasRows Then
					oRes.Read()
					ife_acy_id = oRes.GetInt32(0)
					ife_facdat = oRes.GetDateTime(1)
					ife_eminum = oRes.GetString(2).TrimEnd
					ife_eminif = oRes.GetString(3).TrimEnd
					ife_eminom = oRes.GetString(4).TrimEnd
					ife_ge1_em = oRes.GetInt16(5)
					ife_std_em = oRes.GetByte(6)
				End If
				oRes.Close()
				oRes = Nothing
			End If
			oCmd.Dispose()
		End Sub

		Public Sub CargaFacturaRow()

			Dim loGes As List(Of Object)

			' Here the id goes into the SQL text: ife_id 125 yields "where ife_id = 125", and no
			' parameters are passed.
			loGes = P_Data.M_DBSQLExecReader(String.Format(sqlFacturaEmitida, ife_id.ToString), Nothing)
			If loGes IsNot Nothing Then
				' The list holds one row's values by column position, in select order; the
				' assignments rely on implicit conversion.
				If loGes.Count > 0 Then
					ife_acy_id = loGes(0)
					ife_facdat = loGes(1)
					ife_eminum = CStr(loGes(2)).TrimEnd
					ife_eminif = CStr(loGes(3)).TrimEnd
					ife_eminom = CStr(loGes(4)).TrimEnd
					ife_ge1_em = loGes(5)
					ife_std_em = loGes(6)
				End If
			End If
		End Sub

		Public Sub BuscaFactura()

			' Runs only while the id is unresolved (0) and an engine is set; otherwise ife_id is
			' left unchanged.
			If ife_id = 0 Then
				If P_Data IsNot Nothing Then
					Dim loparams(2) As SqlParameter, lotbl As DataTable
					loparams(0) = New SqlParameter(sqlBuscaFacturaParam1, SqlDbType.Int) With {.Value = ife_acy_id}
					loparams(1) = New SqlParameter(sqlBuscaFacturaParam2, SqlDbType.Char) With {.Value = ife_eminif}
					loparams(2) = New SqlParameter(sqlBuscaFacturaParam3, SqlDbType.Char) With {.Value = ife_eminum}

					lotbl = P_Data.M_DBSQLExec(sqlBuscaFacturaEmitida, "TMP_BUSCAFRAEMITIDA", False, False, loparams)
					If lotbl IsNot Nothing Then
						' Result codes: one row gives the real id, none gives -1, several give -2,
						' and a Nothing table gives -99, so a negative value means the lookup
						' failed.
						Select Case lotbl.Rows.Count
							Case 1
								ife_id = lotbl.Rows(0)(0)
							Case 0
								ife_id = -1
							Case Else
								ife_id = -2
						End Select
					Else
						ife_id = -99
					End If
				End If
			End If

		End Sub

		Private Const sqlBuscaDatosAdicionales As String = "select ife_stf_id, ife_factot, ife_recnif, ife_recnom, ife_sto_1 from Inv_Emitida where ife_id = @loifeid"
		Private Const sqlBuscaDatosAdicionalesParam1 As String = "loifeid"

		Public Property ife_stf_id As Byte
		Public Property ife_factot As Decimal
		Public Property ife_recnif As String
		Public Property ife_recnom As String
		Public Property ife_sto_1 As Byte

		''' <summary>
		''' The parameter shadows the shared P_Data field, so the engine passed in is the one used.
		''' </summary>
		Public Sub M_CargaDatosAdicionales(ByRef P_Data As BrisaNex.BrisaNex)

			Dim loGes As List(Of Object)

			' A zero ife_stf_id serves as the not-yet-loaded marker; once it is nonzero, later
			' calls do nothing.
			If ife_stf_id = 0 Then
				loGes = P_Data.M_DBSQLExecReader(sqlBuscaDatosAdicionales, {New SqlParameter(sqlBuscaDatosAdicionalesParam1, SqlDbType.Int) With {.Value = ife_id}})
				If loGes.Count > 0 Then
					ife_stf_id = loGes(0)
					ife_factot = loGes(1)
					ife_recnif = CStr(loGes(2)).TrimEnd
					ife_recnom = CStr(loGes(3)).TrimEnd
					ife_sto_1 = loGes(4)
				End If
				loGes = Nothing
			End If

		End Sub


		''' <summary>
		''' This is stricter than sqlBuscaFacturaEmitida, because it also matches the invoice date
		''' (sent without its time part) and ife_ge1_em.
		''' </summary>
		Private Const sqlBuscaFacturaEmitidaReader As String = "select ife_id from Inv_Emitida where ife_acy_id = @loacyid and ife_facdat = @lofecha and ife_eminif = @lonifemi and ife_ge1_em = @loge1emi and ife_eminum = @lonumber"
		Private Const sqlBuscaFacturaParam4 As String = "lofecha"
		Private Const sqlBuscaFacturaParam5 As String = "lonifemi"
		Private Const sqlBuscaFacturaParam6 As String = "loge1emi"

		Public Sub M_Busca(ByRef oConn As SqlConnection)

			' The search goes through P_Data (the engine of the configuration); oConn is the caller's
			' SQL Server connection, Nothing on PostgreSQL.
			Dim lotbl As DataTable = P_Data.M_DBSQLExec(sqlBuscaFacturaEmitidaReader, "TMP_BUSCAFRAEMITIDA", False, False, New SqlParameter() _
				{New SqlParameter(sqlBuscaFacturaParam1, SqlDbType.Int) With {.Value = ife_acy_id},
				New SqlParameter(sqlBuscaFacturaParam4, SqlDbType.Date) With {.Value = ife_facdat.Date},
				New SqlParameter(sqlBuscaFacturaParam5, SqlDbType.Char) With {.Value = ife_eminif},
				New SqlParameter(sqlBuscaFacturaParam6, SqlDbType.SmallInt) With {.Value = ife_ge1_em},
				New SqlParameter(sqlBuscaFacturaParam3, SqlDbType.Char) With {.Value = ife_eminum}})

			' Each row overwrites ife_id, so with several matches the last one wins. With no match
			' ife_id keeps its value, and no negative code is set as in BuscaFactura.
			If lotbl IsNot Nothing Then
				For Each loRow As DataRow In lotbl.Rows
					ife_id = CInt(loRow(0))
				Next
			End If
		End Sub

	End Class	' FacturaEmitidaCab
End Namespace
