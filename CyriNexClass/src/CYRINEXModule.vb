Option Explicit On
Option Infer On
Option Strict On

Imports System.Data.SqlClient

Public Module CYRINEXModule
	''' <summary>
	''' Shows a Windows dialog, owned by WndHandle, for picking from the current user's personal
	''' certificates that are valid now. The dialog allows several picks, but a certificate is
	''' returned only when exactly one is chosen, and Nothing when none or several are.
	''' </summary>
	Public Function CYRINEXClass_SelectCertificate(ByVal WndHandle As IntPtr) As Security.Cryptography.X509Certificates.X509Certificate2
		Dim souce As New Security.Cryptography.X509Certificates.X509Store(Security.Cryptography.X509Certificates.StoreName.My, Security.Cryptography.X509Certificates.StoreLocation.CurrentUser)
		souce.Open(Security.Cryptography.X509Certificates.OpenFlags.OpenExistingOnly)

		Dim Certs As Security.Cryptography.X509Certificates.X509Certificate2Collection = souce.Certificates
		' FindByTimeValid with Date.Now keeps only certificates whose validity period covers this
		' moment. Passing validOnly False means chain and revocation status are not checked here.
		Dim collec As Security.Cryptography.X509Certificates.X509Certificate2Collection = Certs.Find(Security.Cryptography.X509Certificates.X509FindType.FindByTimeValid, Date.Now, False)
		Dim fcollection As Security.Cryptography.X509Certificates.X509Certificate2Collection = Security.Cryptography.X509Certificates.X509Certificate2UI.SelectFromCollection(collec, "Certificate Select", "Select a certificate from the following list to get information on that certificate", Security.Cryptography.X509Certificates.X509SelectionFlag.MultiSelection, WndHandle)

		If (fcollection.Count = 1) Then
			CYRINEXClass_SelectCertificate = fcollection(0)
		Else
			CYRINEXClass_SelectCertificate = Nothing
		End If
		souce.Close()
	End Function

	''' <summary>
	''' The lookup compares cName with certificate serial numbers in the current user's personal
	''' store. It returns the first match, or Nothing when nothing matches.
	''' </summary>
	Public Function CYRINEXClass_GetCertificateFromName(ByVal cName As String) As Security.Cryptography.X509Certificates.X509Certificate2
		Dim souce As New Security.Cryptography.X509Certificates.X509Store(Security.Cryptography.X509Certificates.StoreName.My, Security.Cryptography.X509Certificates.StoreLocation.CurrentUser)
		souce.Open(Security.Cryptography.X509Certificates.OpenFlags.OpenExistingOnly)


		Dim Certs As Security.Cryptography.X509Certificates.X509Certificate2Collection = souce.Certificates
		' With validOnly False, expired or untrusted certificates can match as well.
		Dim fcollection As Security.Cryptography.X509Certificates.X509Certificate2Collection = Certs.Find(Security.Cryptography.X509Certificates.X509FindType.FindBySerialNumber, cName, False)

		If (fcollection.Count <> 0) Then
			Return fcollection(0)
		Else
			Return Nothing
		End If
	End Function

	''' <summary>
	''' Loads the certificate in cFileName with cPass. When lEncryptedPass is set, cPass is first
	''' turned back from its CYRINEXClass_EncryptPass form. Any failure, including a password that
	''' is not valid Base64, comes back as the full exception text in cError, and the function
	''' returns Nothing instead of throwing.
	''' </summary>
	Public Function CYRINEXClass_GetCertificateFromFile(ByVal cFileName As String, ByVal cPass As String, lEncryptedPass As Boolean, ByRef cError As String) As Security.Cryptography.X509Certificates.X509Certificate2
		Try
			If lEncryptedPass Then
				cPass = CYRINEXClass_DecryptPass(cPass)
			End If
			Return New Security.Cryptography.X509Certificates.X509Certificate2(cFileName, cPass)
		Catch ex As Exception
			cError = ex.ToString()
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' Nos devuelve la fecha de carga de la comunicacion.
	''' </summary>
	Public Function CYRINEXClass_GetFechaComm(ByRef oData As BrisaNex.BrisaNex, ByVal scm_id As Integer) As Date
		' A non-positive id skips the query. Nothing for a Date is Date.MinValue, so callers get
		' that value both here and when no Sys_Comm row exists.
		If scm_id > 0 Then
			' Only the first value in the reader result is used, as scm_dat_cr.
			Dim ltmp As List(Of Object) = oData.M_DBSQLExecReader("select scm_dat_cr from Sys_Comm where scm_id = @scm_id", {New SqlParameter("@scm_id", scm_id)})
			If ltmp.Count > 0 Then
				CYRINEXClass_GetFechaComm = CType(ltmp(0), Date)
			Else
				CYRINEXClass_GetFechaComm = Nothing
			End If
			ltmp = Nothing
		Else
			CYRINEXClass_GetFechaComm = Nothing
		End If
	End Function

	''' <summary>
	''' Turns the text into system-default-encoding bytes written as Base64, so this and
	''' CYRINEXClass_DecryptPass must run with the same default encoding. For example, "abc" gives
	''' "YWJj".
	''' </summary>
	Public Function CYRINEXClass_EncryptPass(ByVal Pass As String) As String
		Dim temp As Byte() = System.Text.Encoding.Default.GetBytes(Pass)
		Return Convert.ToBase64String(temp)
	End Function

	Public Function CYRINEXClass_DecryptPass(EnriptedPass As String) As String
		' Throws FormatException when the input is not valid Base64.
		' CYRINEXClass_GetCertificateFromFile catches that into its cError.
		Dim temp As Byte() = Convert.FromBase64String(EnriptedPass)
		Return System.Text.Encoding.Default.GetString(temp)
	End Function

	''' <summary>
	''' Compares cNif with two values derived from cCae. It returns 0 for empty input or no match, 1
	''' for the fixed value "000000000A", 3 when the prefix maps to delegation 1, 20, 31 or 48, 4
	''' when cNif equals the first candidate, and 2 when it equals the second.
	''' ValidaCodigoActivacionPorEmpresa accepts anything above 2.
	''' </summary>
	Public Function ValidaNifExtranjero(ByVal cCae As String, ByVal cNif As String) As Byte
		Dim i As Int32
		Dim char1 As String
		Dim nasciiSum As Int32
		Dim nDelegacion As Int32
		Dim cForeignID As String
		Dim num As Double
		Dim log1 As Double
		Dim which As Int32
		Dim lucha As String
		cCae = cCae.TrimEnd
		cNif = cNif.TrimEnd

		If String.IsNullOrEmpty(cCae) OrElse String.IsNullOrEmpty(cNif) Then
			Return 0
		End If

		If cNif = "000000000A" Then
			Return 1
		End If

		' A 13-character code starting with "ES000" is cut to its last 8 characters. For example,
		' "ES000AB12345C" becomes "AB12345C", with prefix "AB".
		If cCae.Length = 13 AndAlso cCae.Substring(0, 5).Equals("ES000") Then
			cCae = cCae.Substring(5)
		End If
		Dim cPrefijo As String = cCae.Substring(0, 2)
		' ObtenerDelegacion turns the two-character prefix into a numeric string; a non-numeric
		' prefix such as "AB" becomes "0", giving 0.
		nDelegacion = CInt(ObtenerDelegacion(cPrefijo))

		' For example, prefix "63" maps to "01", giving 1, so 3 is returned without computing any
		' candidate.
		If Array.IndexOf({1, 20, 31, 48}, nDelegacion) > -1 Then
			Return 3
		End If
		nasciiSum = 0
		cForeignID = String.Empty
		' Digits are concatenated in order, and every other character adds its character code to
		' nasciiSum. For "AB12345C" that gives cForeignID "12345" and nasciiSum 65+66+67 = 198, so
		' num becomes 12543.
		For i = 0 To cCae.Length - 1

			char1 = cCae(i)
			If IsNumeric(char1) Then
				cForeignID += char1
			Else
				nasciiSum += Asc(char1)
			End If
		Next

		num = nasciiSum + CInt(cForeignID)
		' Both candidates start from the natural logarithm of that sum: the first is scaled by 0.8
		' and the second by 0.7.
		log1 = Math.Log(num)
		num = Math.Log(num)
		Dim lOnce As Boolean = True

		num = num * 0.8
		log1 = log1 * 0.7

		' Nine decimals under the invariant culture guarantee a "." separator, and the padding
		' keeps Substring(pos + 1, 9) in range. Only the nine fractional digits are kept, leading
		' zeros included.
		Dim cString1 As String = num.ToString("F9", Globalization.CultureInfo.InvariantCulture).PadRight(20, " "c)

		Dim cString2 As String = log1.ToString("F9", Globalization.CultureInfo.InvariantCulture).PadRight(20, " "c)

		Dim pos As Int32 = cString1.IndexOf("."c)

		cString1 = cString1.Substring(pos + 1, 9)

		pos = cString2.IndexOf("."c)
		cString2 = cString2.Substring(pos + 1, 9)
		' Parsing turns the nine digits into a whole number that drives the letter, while the
		' string keeps its leading zeros for the comparison.
		Double.TryParse(cString1, num)
		Double.TryParse(cString2, log1)
		Dim lDos As Boolean = True
		' The letter is the remainder mod 23 added to 66 for the first candidate and to 65 for the
		' second. For example, digits "123456789" leave 11, giving "M" and "L", so the candidates
		' are "123456789M" and "123456789L".
		lucha = Chr(CInt(num Mod 23) + 66)
		cString1 += lucha

		lucha = Chr(CInt(log1 Mod 23) + 65)
		cString2 += lucha

		' The first candidate is tested first, so if both equal cNif the result is 4.
		If cString1.Equals(cNif) Then
			which = 4
		ElseIf cString2.Equals(cNif) Then
			which = 2
		Else
			which = 0
		End If
		Return CByte(which)
	End Function

	''' <summary>
	''' Maps certain two-digit prefixes onto other two-digit codes; for example, "59" becomes "08"
	''' and "97" becomes "46". Other numeric input comes back unchanged, and non-numeric input
	''' becomes "0".
	''' </summary>
	Public Function ObtenerDelegacion(ByVal cDelegacion As String) As String
		If cDelegacion.Equals("58") OrElse
			cDelegacion.Equals("59") OrElse
			cDelegacion.Equals("60") OrElse
			cDelegacion.Equals("61") Then
			cDelegacion = "08"
		ElseIf cDelegacion.Equals("62") Then
			cDelegacion = "11"
		ElseIf cDelegacion.Equals("63") Then
			cDelegacion = "01"
		ElseIf cDelegacion.Equals("65") Then
			cDelegacion = "15"
		ElseIf cDelegacion.Equals("76") Then
			cDelegacion = "26"
		ElseIf cDelegacion.Equals("78") OrElse
			cDelegacion.Equals("79") OrElse
			cDelegacion.Equals("80") OrElse
			cDelegacion.Equals("81") Then
			cDelegacion = "28"
		ElseIf cDelegacion.Equals("82") OrElse
			cDelegacion.Equals("84") Then
			cDelegacion = "32"
		ElseIf cDelegacion.Equals("83") Then
			cDelegacion = "33"
		ElseIf cDelegacion.Equals("86") OrElse
			cDelegacion.Equals("87") Then
			cDelegacion = "36"
		ElseIf cDelegacion.Equals("91") Then
			cDelegacion = "41"
		ElseIf cDelegacion.Equals("92") Then
			cDelegacion = "29"
		ElseIf cDelegacion.Equals("96") OrElse
			cDelegacion.Equals("97") Then
			cDelegacion = "46"
		ElseIf cDelegacion.Equals("98") Then
			cDelegacion = "48"
		ElseIf cDelegacion.Equals("99") Then
			cDelegacion = "50"
		ElseIf Not IsNumeric(cDelegacion) Then
			cDelegacion = "0"
		End If
		Return cDelegacion
	End Function

	''' <summary>
	''' Returns True at once when the company's scc_mode is 2. Otherwise the company's acy_code and
	''' acy_etcode must get 3 or 4 from ValidaNifExtranjero.
	''' </summary>
	Public Function ValidaCodigoActivacionPorEmpresa(ByRef oData As BrisaNex.BrisaNex, ByVal nAcyId As Integer) As Boolean
		Dim lRequerido As Boolean
		Dim ltmp As List(Of Object) = oData.M_DBSQLExecReader("select scc_mode from Sys_CommCfg where scc_acy_id = @acy_id", {New SqlParameter("@acy_id", nAcyId)})
		' One value means a config row was found; with no row, lRequerido stays False and the
		' check continues.
		If ltmp.Count = 1 Then
			lRequerido = (CInt(ltmp(0)) = 2)
		End If
		ltmp = Nothing

		If Not lRequerido Then
			ltmp = oData.M_DBSQLExecReader("select acy_code, acy_etcode from Acc_Company where acy_id = @acy_id", {New SqlParameter("@acy_id", nAcyId)})
			Dim cCodigoPais As String
			Dim cNif As String
			' ltmp(0) and ltmp(1) are the two selected columns. With no company row, both become
			' empty, ValidaNifExtranjero returns 0, and the result is False.
			If ltmp.Count > 0 Then
				cCodigoPais = CStr(ltmp(0)).TrimEnd
				cNif = CStr(ltmp(1)).TrimEnd
			Else
				cCodigoPais = String.Empty
				cNif = String.Empty
			End If
			ltmp = Nothing

			Dim which As Byte = ValidaNifExtranjero(cCodigoPais, cNif)

			Return (which > 2)
		End If

		Return True
	End Function

	''' <summary>
	''' Translates scc_mode 1 into 0 and scc_mode 2 into 1. The result 255 means there is no config
	''' row or scc_mode holds another value.
	''' </summary>
	Public Function CYRINEX_GetModoEnvioComunicaciones(ByRef oData As BrisaNex.BrisaNex, ByVal acy_id As Integer) As Byte
		Dim nModo As Byte = 255
		Dim ltmp As List(Of Object) = oData.M_DBSQLExecReader("select scc_mode from Sys_CommCfg where scc_acy_id = @acy_id", {New SqlParameter("@acy_id", acy_id)})
		If ltmp IsNot Nothing Then
			If ltmp.Count > 0 Then
				If CInt(ltmp(0)) = 1 Then
					nModo = 0
				ElseIf CInt(ltmp(0)) = 2 Then
					nModo = 1
				End If
			End If
		End If
		Return nModo
	End Function

End Module

Namespace SysTipos	'Estos tipos se recogen de una tabla con ese nombre

	''' <summary>
	''' Holds the Sys_TipoEmit rows loaded in the constructor and looks them up by id or by code.
	''' The constants give fixed Byte ids to compare against stf_id.
	''' </summary>
	Public Class SysTipoEmit
		Public Const valFactura As Byte = 1
		Public Const valTicket As Byte = 2
		Public Const valRectificativaArt801y802 As Byte = 3
		Public Const valFacturaRectificativaArt803 As Byte = 4
		Public Const valFacturaRectificativaArt804 As Byte = 5
		Public Const valFacturaRectificativaResto As Byte = 6
		Public Const valFacturaRectificativaSimplificadas As Byte = 7
		Public Const valFacturaEmitidaSustitucion As Byte = 8
		Public Const valAsientoResumen As Byte = 9


		Public Structure TipoEmit
			Public Property stf_id As Byte
			Public Property stf_code As String
			Public Property stf_text As String
		End Structure
		Public Property lstSysTipoEmit As List(Of TipoEmit)

		''' <summary>
		''' Queries once per instance; later lookups read only the in-memory list, so table changes
		''' made after construction are not seen.
		''' </summary>
		Public Sub New(ByRef oData As BrisaNex.BrisaNex)
			lstSysTipoEmit = New List(Of TipoEmit)
			For Each rDR As DataRow In oData.M_DBSQLExec("select stf_id, stf_code, stf_text from Sys_TipoEmit", "TMP_TIPOEMIT", False, False, Nothing).Rows
				lstSysTipoEmit.Add(New TipoEmit With {.stf_id = rDR.Field(Of Byte)(0), .stf_code = rDR.Field(Of String)(1).TrimEnd, .stf_text = rDR.Field(Of String)(2).TrimEnd})
			Next
		End Sub
		Public Function M_GetDatatable() As DataTable
			' The extra "texto" column joins code and text with "-", so code "X" and text "Y" give
			' "X-Y".
			Dim rDatatable As New DataTable("TMP_TIPOEMIT")
			With rDatatable
				'creamos las columnas
				With .Columns
					.Add("stf_id", GetType(Byte))
					.Add("texto", GetType(String))
					.Add("stf_code", GetType(String))
					.Add("stf_text", GetType(String))
				End With
				'Rellenamos las filas
				For Each xTipo In lstSysTipoEmit
					.Rows.Add(New Object() {xTipo.stf_id, xTipo.stf_code & "-" & xTipo.stf_text, xTipo.stf_code, xTipo.stf_text})
				Next
			End With
			Return rDatatable
		End Function
		Public Function M_GetText(ByVal stf_id As Byte) As String
			' List.Find returns a default TipoEmit when nothing matches, so an unknown id gives
			' Nothing rather than an exception.
			Return lstSysTipoEmit.Find(Function(x) x.stf_id = stf_id).stf_text
		End Function
		Public Function M_GetCode(ByVal stf_id As Byte) As String
			Return lstSysTipoEmit.Find(Function(x) x.stf_id = stf_id).stf_code
		End Function
		Public Function M_GetValue(ByVal tipo As String) As Byte
			' Matching is exact and case-sensitive against the trimmed code; an unknown code
			' returns 0.
			Return lstSysTipoEmit.Find(Function(x) x.stf_code = tipo).stf_id
		End Function
	End Class

	''' <summary>
	''' Uses the same loading and lookup scheme as SysTipoEmit, over Sys_TipoReci, with two further
	''' ids, 10 and 11.
	''' </summary>
	Public Class SysTipoReci
		Public Const valFactura As Byte = 1
		Public Const valTicket As Byte = 2
		Public Const valRectificativaArt801y802 As Byte = 3
		Public Const valRectificativaArt803 As Byte = 4
		Public Const valRectificativaArt804 As Byte = 5
		Public Const valRectificativaResto As Byte = 6
		Public Const valRectificativaSimplificadas As Byte = 7
		Public Const valSustitucion As Byte = 8
		Public Const valAsientoResumen As Byte = 9
		Public Const valImportacionesDUA As Byte = 10
		Public Const valOtroJustificantesContables As Byte = 11

		Public Structure TipoReci
			Public Property stc_id As Byte
			Public Property stc_code As String
			Public Property stc_text As String
		End Structure

		Public Property lstSysTipoReci As List(Of TipoReci)

		Public Sub New(ByRef oData As BrisaNex.BrisaNex)
			lstSysTipoReci = New List(Of TipoReci)
			For Each rDR As DataRow In oData.M_DBSQLExec("select stc_id, stc_code, stc_text from Sys_TipoReci", "TMP_TIPORECI", False, False, Nothing).Rows
				' Codes and texts are trimmed at load, so lookups must pass values without
				' trailing blanks.
				lstSysTipoReci.Add(New TipoReci With {.stc_id = rDR.Field(Of Byte)(0), .stc_code = rDR.Field(Of String)(1).TrimEnd, .stc_text = rDR.Field(Of String)(2).TrimEnd})
			Next
		End Sub
		Public Function M_GetDatatable() As DataTable
			Dim rDatatable As New DataTable("TMP_TIPORECI")
			With rDatatable
				'creamos las columnas
				With .Columns
					.Add("stc_id", GetType(Byte))
					.Add("texto", GetType(String))
					.Add("stc_code", GetType(String))
					.Add("stc_text", GetType(String))
				End With
				'Rellenamos las filas
				For Each xTipo In lstSysTipoReci
					.Rows.Add(New Object() {xTipo.stc_id, xTipo.stc_code & "-" & xTipo.stc_text, xTipo.stc_code, xTipo.stc_text})
				Next
			End With
			Return rDatatable
		End Function
		Public Function M_GetText(ByVal stc_id As Byte) As String
			' An unknown id yields a default TipoReci, so Nothing is returned; M_GetValue likewise
			' gives 0 for an unknown code.
			Return lstSysTipoReci.Find(Function(x) x.stc_id = stc_id).stc_text
		End Function
		Public Function M_GetCode(ByVal stc_id As Byte) As String
			Return lstSysTipoReci.Find(Function(x) x.stc_id = stc_id).stc_code
		End Function
		Public Function M_GetValue(ByVal tipo As String) As Byte
			Return lstSysTipoReci.Find(Function(x) x.stc_code = tipo).stc_id
		End Function
	End Class
End Namespace
