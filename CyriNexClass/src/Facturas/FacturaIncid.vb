Imports System.Data.SqlClient

Namespace Facturas

    ''' <summary>
    ''' Búsqueda de duplicados de los registros importados. Cada método llena la lista de duplicados
    ''' del registro con los ids de la base de datos que tienen su misma clave y con la posición
    ''' (desde 1, siempre menor que 100000) de los registros anteriores del mismo fichero con esa clave.
    ''' </summary>
    Public Class FacturaIncid

        ''' <summary>
        ''' Connection wrapper that runs every duplicate query. The constructor stores the caller's
        ''' instance, so the queries see that instance's database state.
        ''' </summary>
        Public Property P_Data As BrisaNex.BrisaNex

        ''' <summary>
        ''' Records of one import, in file order. Each search checks only the entries before the
        ''' record in its own list, and a list left as Nothing skips that check.
        ''' </summary>
        Public Property P_FacturasEmitidas As List(Of Emitida)
        Public Property P_FacturasRecibidas As List(Of Recibida)
        Public Property P_CobrosEmitidas As List(Of CobroEmitida)
        Public Property P_PagosRecibidas As List(Of PagoRecibida)
        Public Property P_CobrosMetalico As List(Of CobroMetalico)
        Public Property P_OpIntracom As List(Of OpIntracomunitaria)
        Public Property P_OpSeguros As List(Of OpSeguro)
        Public Property P_BienesInversion As List(Of BienInversion)
        Public Property P_AgenciaViajes As List(Of AgenciaViajes)

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            P_Data = oData
        End Sub

        ''' <summary>
        ''' Shared search: database ids first, then file positions. All of them are appended to
        ''' oDuplicados, which is never cleared here, so a second call on the same record adds the
        ''' same values again.
        ''' </summary>
        Private Sub M_Busca(Of T)(ByVal oDuplicados As List(Of Integer), ByVal cSql As String, ByVal aParams() As SqlParameter,
                                  ByVal oLista As List(Of T), ByVal oRegistro As T, ByVal fIgual As Func(Of T, Boolean))
            ' Each returned row contributes its first column as an id. A Nothing table adds none.
            Dim oTb = P_Data.M_DBSQLExec(cSql, "TMP_DUPLICADOS", False, False, aParams)
            If oTb IsNot Nothing Then
                For Each oRow As DataRow In oTb.Rows
                    oDuplicados.Add(CInt(oRow(0)))
                Next
            End If
            If oLista IsNot Nothing Then
                ' IndexOf gives the record's place in the list. If the record is not in the list,
                ' it returns -1 and the loop runs no times. Example: with the record at index 3
                ' and a match at index 1, the loop adds position 2.
                For i = 0 To oLista.IndexOf(oRegistro) - 1
                    ' Positions count from 1, so none is 0. M_SaveImport in InvRegistro treats a
                    ' single value of 100000 or more as a database id to update, so any file
                    ' position found here leads to an insert.
                    If fIgual(oLista(i)) Then oDuplicados.Add(i + 1)
                Next
            End If
        End Sub

        Public Sub M_GetFacturaEmitidaDuplicada(ByRef oFactura As Emitida, ByRef oConn As SqlConnection)
            Dim f = oFactura
            ' A Nothing number is sent to SQL as an empty string. The in-list check uses Visual
            ' Basic string equality, where Nothing equals an empty string, so both checks treat
            ' the value alike.
            M_Busca(f.P_FacturasDuplicadas, "select ife_id from Inv_Emitida where ife_acy_id = @loacyid and ife_eminum = @lonumber and ife_facdat = @lofecha",
                    {New SqlParameter("loacyid", f.ife_acy_id), New SqlParameter("lonumber", If(f.ife_eminum, String.Empty)), New SqlParameter("lofecha", f.ife_facdat)},
                    P_FacturasEmitidas, f, Function(x) x.ife_acy_id = f.ife_acy_id AndAlso x.ife_eminum = f.ife_eminum AndAlso x.ife_facdat = f.ife_facdat)
        End Sub

        Public Sub M_GetFacturaRecibidaDuplicada(ByRef oFactura As Recibida, ByRef oConn As SqlConnection)
            Dim f = oFactura
            ' The key also includes the issuer NIF, so the same number and date from two different
            ' issuers is not reported as a duplicate.
            M_Busca(f.P_FacturasDuplicadas, "select ifr_id from Inv_Recibida where ifr_acy_id = @loacyid and ifr_eminif = @lonif and ifr_eminum = @lonumber and ifr_facdat = @lofecha",
                    {New SqlParameter("loacyid", f.ifr_acy_id), New SqlParameter("lonif", If(f.ifr_eminif, String.Empty)), New SqlParameter("lonumber", If(f.ifr_eminum, String.Empty)), New SqlParameter("lofecha", f.ifr_facdat)},
                    P_FacturasRecibidas, f, Function(x) x.ifr_acy_id = f.ifr_acy_id AndAlso x.ifr_eminif = f.ifr_eminif AndAlso x.ifr_eminum = f.ifr_eminum AndAlso x.ifr_facdat = f.ifr_facdat)
        End Sub

        Public Sub M_GetCobroEmitidaDuplicada(ByRef oCobro As CobroEmitida, ByRef oConn As SqlConnection)
            Dim f = oCobro
            ' Collections are matched by parent invoice id, operation date and total. The parent
            ' id must already be set on the collection, or both checks compare whatever value it
            ' holds.
            M_Busca(f.P_CobrosDuplicados, "select ice_id from Inv_CobroEmitida where ice_ife_id = @loifeid and ice_datope = @lofecha and ice_total = @lototal",
                    {New SqlParameter("loifeid", f.ice_ife_id), New SqlParameter("lofecha", f.ice_datope), New SqlParameter("lototal", f.ice_total)},
                    P_CobrosEmitidas, f, Function(x) x.ice_ife_id = f.ice_ife_id AndAlso x.ice_datope = f.ice_datope AndAlso x.ice_total = f.ice_total)
        End Sub

        Public Sub M_GetPagoRecibidaDuplicada(ByRef oPago As PagoRecibida, ByRef oConn As SqlConnection)
            Dim f = oPago
            ' Same search as for collections of issued invoices, applied to payments of received
            ' invoices and keyed on the received invoice id.
            M_Busca(f.P_PagosDuplicados, "select icr_id from Inv_PagoRecibida where icr_ifr_id = @loifrid and icr_datope = @lofecha and icr_total = @lototal",
                    {New SqlParameter("loifrid", f.icr_ifr_id), New SqlParameter("lofecha", f.icr_datope), New SqlParameter("lototal", f.icr_total)},
                    P_PagosRecibidas, f, Function(x) x.icr_ifr_id = f.icr_ifr_id AndAlso x.icr_datope = f.icr_datope AndAlso x.icr_total = f.icr_total)
        End Sub

        Public Sub M_GetCobroMetalicoDuplicado(ByRef oCobro As CobroMetalico, ByRef oConn As SqlConnection)
            Dim f = oCobro
            ' The country code is converted with CInt for the SQL parameter, while the in-list
            ' check compares the property in its own type. The key is company, year, recipient NIF
            ' and country.
            M_Busca(f.P_CobrosMetalicoDuplidados, "select icm_id from Inv_CobroMetalico where icm_acy_id = @loacyid and icm_year = @loyear and icm_recnif = @lonif and icm_ge1_re = @lopais",
                    {New SqlParameter("loacyid", f.icm_acy_id), New SqlParameter("loyear", f.icm_year), New SqlParameter("lonif", If(f.icm_recnif, String.Empty)), New SqlParameter("lopais", CInt(f.icm_ge1_re))},
                    P_CobrosMetalico, f, Function(x) x.icm_acy_id = f.icm_acy_id AndAlso x.icm_year = f.icm_year AndAlso x.icm_recnif = f.icm_recnif AndAlso x.icm_ge1_re = f.icm_ge1_re)
        End Sub

        Public Sub M_GetOpIntracomDuplicada(ByRef oOp As OpIntracomunitaria, ByRef oConn As SqlConnection)
            Dim f = oOp
            ' Uses the same four-part key as received invoices, but against the intra-community
            ' operations table and list.
            M_Busca(f.P_OpIntracomDuplicados, "select iop_id from Inv_OpIntracom where iop_acy_id = @loacyid and iop_eminif = @lonif and iop_eminum = @lonumber and iop_facdat = @lofecha",
                    {New SqlParameter("loacyid", f.iop_acy_id), New SqlParameter("lonif", If(f.iop_eminif, String.Empty)), New SqlParameter("lonumber", If(f.iop_eminum, String.Empty)), New SqlParameter("lofecha", f.iop_facdat)},
                    P_OpIntracom, f, Function(x) x.iop_acy_id = f.iop_acy_id AndAlso x.iop_eminif = f.iop_eminif AndAlso x.iop_eminum = f.iop_eminum AndAlso x.iop_facdat = f.iop_facdat)
        End Sub

        Public Sub M_GetOpSeguroDuplicado(ByRef oOp As OpSeguro, ByRef oConn As SqlConnection)
            Dim f = oOp
            ' Same pattern as cash collections, with ios_stu_id converted to Integer for the
            ' parameter and compared unconverted in the list.
            M_Busca(f.P_SegurosDuplidados, "select ios_id from Inv_OpSeguro where ios_acy_id = @loacyid and ios_year = @loyear and ios_recnif = @lonif and ios_stu_id = @loclave",
                    {New SqlParameter("loacyid", f.ios_acy_id), New SqlParameter("loyear", f.ios_year), New SqlParameter("lonif", If(f.ios_recnif, String.Empty)), New SqlParameter("loclave", CInt(f.ios_stu_id))},
                    P_OpSeguros, f, Function(x) x.ios_acy_id = f.ios_acy_id AndAlso x.ios_year = f.ios_year AndAlso x.ios_recnif = f.ios_recnif AndAlso x.ios_stu_id = f.ios_stu_id)
        End Sub

    End Class

End Namespace
