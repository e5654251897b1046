Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Text

Namespace Facturas

    ''' <summary>
    ''' Factura emitida (Inv_Emitida) con sus líneas de IVA, inmuebles, datos de rectificación y
    ''' tickets agrupados.
    ''' </summary>
    Public Class Emitida
        Inherits InvRegistro

        ''' <summary>
        ''' Table name and column prefix are the only things that tie this record to Inv_Emitida;
        ''' every nested record class below overrides the same pair with its own table.
        ''' </summary>
        Protected Overrides ReadOnly Property P_Tabla As String
            Get
                Return "Inv_Emitida"
            End Get
        End Property
        Protected Overrides ReadOnly Property P_Prefijo As String
            Get
                Return "ife_"
            End Get
        End Property

        Public Property ife_id As Integer
        Public Property ife_acy_id As Integer
        Public Property ife_stf_id As Byte
        Public Property ife_eminum As String
        Public Property ife_numend As String
        Public Property ife_facdat As Date
        Public Property ife_facope As Date
        Public Property ife_period As Byte
        Public Property ife_ejerci As Integer
        Public Property ife_eminif As String
        Public Property ife_eminom As String
        Public Property ife_ge1_em As Short
        Public Property ife_std_em As Byte
        Public Property ife_emiter As Boolean
        Public Property ife_recnif As String
        Public Property ife_recnom As String
        Public Property ife_ge1_re As Short
        Public Property ife_std_re As Byte
        Public Property ife_clirep As String
        Public Property ife_clivar As Boolean
        Public Property ife_sto_1 As Byte
        Public Property ife_sto_2 As Byte
        Public Property ife_sto_3 As Byte
        Public Property ife_stg_id As Byte
        Public Property ife_faccon As String
        Public Property ife_factot As Decimal
        Public Property ife_cupon As Boolean
        Public Property ife_sucnif As String
        Public Property ife_sucnam As String
        Public Property ife_refext As String
        Public Property ife_art61d As Boolean
        Public Property ife_art723 As Boolean
        Public Property ife_tergas As Boolean
        Public Property ife_ggered As Boolean
        Public Property ife_pencom As Boolean
        Public Property ife_errfor As Boolean

        ' Número y fecha de expedición con que las consultas a la AEAT casan las respuestas.
        Public ReadOnly Property ife_faccod As String
            Get
                Return ife_eminum
            End Get
        End Property
        ''' <summary>
        ''' Read-only alias of ife_facdat; the date is changed only through ife_facdat.
        ''' </summary>
        Public ReadOnly Property ifr_facdex As Date
            Get
                Return ife_facdat
            End Get
        End Property

        Public Property aeatContrasteEstado As String
        Public Property aeatContrasteFecha As Date
        Public Property aeatContrasteImporte As Decimal
        Public Property aeatContrasteBase As Decimal
        Public Property aeatContrasteBaseIsp As Decimal
        Public Property aeatContrasteCuota As Decimal
        Public Property aeatContrasteCuotaRecargo As Decimal

        Public Property P_Ivas As List(Of EmitidaIva)
        Public Property P_Inmuebles As List(Of EmitidaInm)
        Public Property P_EmitidaRec As EmitidaRec
        Public Property P_Tickets As List(Of EmitidaAgr)
        Public Property P_FacturasDuplicadas As List(Of Integer)

        Public Property P_EsRectificativa As Boolean
        Public Property P_EsInmuebles As Boolean
        Public Property P_EsResumen As Boolean
        Public Property P_HayCobros As Boolean

        ''' <summary>
        ''' Friend so EmitidaIva.M_Calcula can reach it through P_Emitida; it is loaded lazily in
        ''' M_CargaHijos and stays Nothing for a record built without a row.
        ''' </summary>
        Friend P_SysTipoIva As SysTipos.SysTipoIva

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            MyBase.New(oData)
        End Sub

        Public Sub New(ByRef oData As BrisaNex.BrisaNex, ByVal oRow As DataRow)
            MyBase.New(oData, oRow)
        End Sub

        Protected Overrides Sub M_CreaTablasHijas()
            MyBase.M_CreaTablasHijas()
            ' One child table is opened for each kind of child, keyed by this invoice's ife_id;
            ' these are the same five tables that M_SqlBorraHijos deletes from and M_SqlHijos
            ' writes to.
            P_Data.M_DBCreate("Inv_EmitidaIva", "ifv_ife_id", ife_id)
            P_Data.M_DBCreate("Inv_EmitidaInm", "ifi_ife_id", ife_id)
            P_Data.M_DBCreate("Inv_EmitidaRecNum", "irt_ife_id", ife_id)
            P_Data.M_DBCreate("Inv_EmitidaAgr", "ifg_ife_id", ife_id)
            Dim oRec = P_Data.M_DBCreate("Inv_EmitidaRec", "ifr_ife_id", ife_id)
            ' La pantalla enlaza sus controles a la fila 0: se crea la de una factura que no la tiene.
            If oRec IsNot Nothing AndAlso oRec.Rows.Count = 0 Then
                ' Only the rectification table gets a seeded row, with ifr_ife_id already pointing
                ' at this invoice.
                P_Data.M_DBAppend("Inv_EmitidaRec", True)("ifr_ife_id") = ife_id
            End If
        End Sub

        Protected Overrides Sub M_CargaHijos()
            ' Set before the IVA lines are loaded, because M_Calcula on each line reads this list
            ' through P_Emitida; a line computed while it is Nothing gets no IVA-type restriction.
            If P_SysTipoIva Is Nothing AndAlso P_Row IsNot Nothing Then P_SysTipoIva = New SysTipos.SysTipoIva(P_Data)
            P_Ivas = M_CargaLista(Of EmitidaIva)("Inv_EmitidaIva", "ifv_ife_id")
            P_Inmuebles = M_CargaLista(Of EmitidaInm)("Inv_EmitidaInm", "ifi_ife_id")
            P_EmitidaRec = M_CargaLista(Of EmitidaRec)("Inv_EmitidaRec", "ifr_ife_id").FirstOrDefault
            ' The rectified-invoice rows are keyed by the invoice id (irt_ife_id), not by the
            ' rectification row's id, and are hung under P_EmitidaRec only when that row exists.
            If P_EmitidaRec IsNot Nothing Then P_EmitidaRec.P_RecFacturas = M_CargaLista(Of EmitidaRec.RecFactura)("Inv_EmitidaRecNum", "irt_ife_id")
            P_Tickets = M_CargaLista(Of EmitidaAgr)("Inv_EmitidaAgr", "ifg_ife_id")
            ' Invoice types 3 to 7 inclusive set the rectifying flag: for example, ife_stf_id 5
            ' sets it and 8 does not; 9 sets the summary flag instead.
            P_EsRectificativa = ife_stf_id >= 3 AndAlso ife_stf_id <= 7
            P_EsResumen = ife_stf_id = 9
            ' Any of the three operation keys counts: ife_sto_1 = 1 with ife_sto_2 = 13 still sets
            ' P_EsInmuebles, which later demands at least one property row.
            P_EsInmuebles = {ife_sto_1, ife_sto_2, ife_sto_3}.Any(Function(n) n = 12 OrElse n = 13)
            ' Same three keys, looking for the value 7 in any position.
            P_HayCobros = {ife_sto_1, ife_sto_2, ife_sto_3}.Contains(CByte(7))
        End Sub

        ''' <summary>
        ''' El total es la suma de bases, cuotas y recargos de las líneas de IVA.
        ''' </summary>
        Public Overrides Sub M_CalculaTotal()
            Dim oIvas = M_Vivas(P_Ivas)
            ' With no live IVA lines the previous ife_factot is left as it was rather than set to
            ' zero; e.g. lines of 100 + 21 + 0 and 50 + 5 + 0 give 176.
            If oIvas.Count > 0 Then ife_factot = oIvas.Sum(Function(i) i.ifv_base + i.ifv_cuota + i.ifv_reccuo)
        End Sub

        ''' <summary>
        ''' Each IVA line is rebound to this invoice and recalculated first, so its own incidences
        ''' reflect the current header (ife_sto_1, ife_stg_id, tax types) before check 156 looks at
        ''' them.
        ''' </summary>
        Protected Overrides Function M_GetIncidencias() As String
            If P_Ivas IsNot Nothing Then
                For Each oIva In P_Ivas
                    oIva.P_Emitida = Me
                    oIva.M_Calcula()
                Next
            End If
            Dim oSb As New StringBuilder
            ' Each condition and its message go to M_Incidencia with the shared builder, and the
            ' builder's text is returned, so an empty result means no incidences.
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(ife_eminum), "Falta el número de la factura.")
            ' Any date on or before 1 January 1900, including the Date default, counts as missing.
            M_Incidencia(oSb, ife_facdat <= New Date(1900, 1, 1), "Falta la fecha de expedición.")
            M_Incidencia(oSb, ife_stf_id = 0, "Falta el tipo de factura.")
            M_Incidencia(oSb, ife_sto_1 = 0, "Falta la clave de operación.")
            ' The recipient NIF is required unless the invoice type is 2 or ife_art61d is set.
            M_Incidencia(oSb, ife_stf_id <> 2 AndAlso Not ife_art61d AndAlso String.IsNullOrWhiteSpace(ife_recnif), "Falta el NIF del destinatario.")
            M_Incidencia(oSb, M_Vivas(P_Ivas).Count = 0, "La factura no tiene líneas de IVA.")
            M_Incidencia(oSb, M_Vivas(P_Ivas).Any(Function(i) Not String.IsNullOrEmpty(i.P_Incidencias)), "Hay líneas de IVA con incidencias.")
            M_Incidencia(oSb, P_EsInmuebles AndAlso M_Vivas(P_Inmuebles).Count = 0, "Faltan los datos del inmueble.")
            ' A rectifying invoice needs its rectification row and a non-zero ifr_str_id in it;
            ' either one missing gives the same message.
            M_Incidencia(oSb, P_EsRectificativa AndAlso (P_EmitidaRec Is Nothing OrElse P_EmitidaRec.ifr_str_id = 0), "Falta el tipo de rectificativa.")
            Return oSb.ToString
        End Function

        Protected Overrides Function M_CompruebaGuardar() As String
            ' Duplicate numbers are searched within the same ife_acy_id and the calendar year of
            ' ife_facdat, as a half-open range: for year Y, from 1 January Y up to but not
            ' including 1 January Y+1, so late times on 31 December are still included.
            If M_CuentaOtros("ife_acy_id = @loacyid and ife_eminum = @lonumber and ife_facdat >= @lodesde and ife_facdat < @lohasta",
                             {New SqlParameter("loacyid", ife_acy_id), New SqlParameter("lonumber", ife_eminum),
                              New SqlParameter("lodesde", New Date(ife_facdat.Year, 1, 1)), New SqlParameter("lohasta", New Date(ife_facdat.Year + 1, 1, 1))}) > 0 Then
                ' A non-empty return is the refusal message; String.Empty below means saving may
                ' go ahead.
                Return "Ya existe la factura emitida " & ife_eminum & " en el ejercicio " & ife_facdat.Year.ToString & "."
            End If
            Return String.Empty
        End Function

        ''' <summary>
        ''' Lee número y fecha de los tickets agrupados en este asiento resumen.
        ''' </summary>
        Public Sub CargaDetalleAgrupadas(ByRef oData As BrisaNex.BrisaNex)
            ' Requires P_Tickets to have been loaded by M_CargaHijos; each ticket costs one query
            ' against its own Inv_Emitida row, identified by ifg_ife_as.
            For Each oTicket In P_Tickets
                Dim oRes = oData.M_DBSQLExecReader("select ife_eminum, ife_facdat from Inv_Emitida where ife_id = @loid", {New SqlParameter("loid", oTicket.ifg_ife_as)})
                If oRes IsNot Nothing AndAlso oRes.Count > 0 Then
                    ' The reader result is read by position: index 0 is the number and index 1 is
                    ' the date, as in the select list. TrimEnd removes padding from the stored
                    ' number; when no row comes back, the ticket keeps whatever values it had.
                    oTicket.ife_eminum = CStr(oRes(0)).TrimEnd
                    oTicket.ife_facdat = CDate(oRes(1))
                End If
            Next
        End Sub

        Protected Overrides Function M_Duplicados() As List(Of Integer)
            ' Returns whatever list the caller assigned, or Nothing if none was.
            Return P_FacturasDuplicadas
        End Function

        Protected Overrides Sub M_SqlBorraHijos(ByRef oSb As StringBuilder)
            ' ife_id is an Integer, so the formatted SQL holds only digits; the same id is used
            ' for all five child deletes.
            oSb.AppendLine(String.Format("delete from Inv_EmitidaIva where ifv_ife_id = {0}; delete from Inv_EmitidaInm where ifi_ife_id = {0}; delete from Inv_EmitidaRec where ifr_ife_id = {0}; delete from Inv_EmitidaRecNum where irt_ife_id = {0}; delete from Inv_EmitidaAgr where ifg_ife_id = {0};", ife_id))
        End Sub

        Protected Overrides Sub M_SqlHijos(ByRef oSb As StringBuilder)
            ' Each list is written with the name of its foreign key column; the single
            ' rectification row is wrapped in an array, and its rectified invoices are written
            ' only when that row exists, matching how they are loaded.
            M_SqlLista(oSb, P_Ivas, "ifv_ife_id")
            M_SqlLista(oSb, P_Inmuebles, "ifi_ife_id")
            If P_EmitidaRec IsNot Nothing Then
                M_SqlLista(oSb, {P_EmitidaRec}, "ifr_ife_id")
                M_SqlLista(oSb, P_EmitidaRec.P_RecFacturas, "irt_ife_id")
            End If
            M_SqlLista(oSb, P_Tickets, "ifg_ife_id")
        End Sub

        ''' <summary>
        ''' Línea de IVA (Inv_EmitidaIva).
        ''' </summary>
        Public Class EmitidaIva
            Inherits InvRegistro

            Protected Overrides ReadOnly Property P_Tabla As String
                Get
                    Return "Inv_EmitidaIva"
                End Get
            End Property
            Protected Overrides ReadOnly Property P_Prefijo As String
                Get
                    Return "ifv_"
                End Get
            End Property

            Public Property ifv_id As Integer
            Public Property ifv_ife_id As Integer
            Public Property ifv_stv_id As Byte
            Public Property ifv_sts_id As Byte
            Public Property ifv_stn_id As Byte
            Public Property ifv_stt_id As Byte
            Public Property ifv_stq_id As Byte
            Public Property ifv_base As Decimal
            Public Property ifv_cuota As Decimal
            Public Property ifv_reccuo As Decimal
            Public Property ifv_exenta As Boolean
            Public Property ifv_sujeta As Boolean

            ''' <summary>
            ''' Back-reference set by the three-argument constructor and again by
            ''' Emitida.M_GetIncidencias before every recalculation.
            ''' </summary>
            Friend P_Emitida As Emitida

            ''' <summary>
            ''' 1 debe ser sujeta (o exenta), 0 no debe serlo, 2 cualquiera.
            ''' </summary>
            Public Property P_DebeSerSujeta As Byte
            ''' <summary>
            ''' Uses the same 1/0/2 scheme as P_DebeSerSujeta; M_Calcula only ever sets 1 or 2.
            ''' </summary>
            Public Property P_DebeSerExenta As Byte
            Public Property P_TiposOperacionPermitidos As Byte()
            Public Property P_TiposIvaPermitidos As Byte()
            Public Property P_TiposExentoPermitidos As Byte()

            Public Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByRef oData As BrisaNex.BrisaNex, ByVal oRow As DataRow, ByVal oEmitida As Emitida)
                MyBase.New(oData, oRow)
                P_Emitida = oEmitida
                ' Incidences are computed as soon as the line is loaded, against whatever state
                ' the invoice has at that moment.
                M_Calcula()
            End Sub

            ''' <summary>
            ''' An IVA line has no child tables of its own.
            ''' </summary>
            Protected Overrides Sub M_CreaTablasHijas()
            End Sub

            ''' <summary>
            ''' Sujeta y no exenta: tipos de IVA y exención S1-S3. Exenta: sin tipo de IVA (0, o el 1 del
            ''' 0 % que dan los importadores) y exención E1-E6. No sujeta: ni tipo de IVA ni exención, y
            ''' necesita causa de no sujeción. Una exportación (clave 02) debe ser exenta.
            ''' </summary>
            Protected Friend Overrides Sub M_Calcula()
                Dim oTipos = If(P_Emitida IsNot Nothing, P_Emitida.P_SysTipoIva, Nothing)
                If ifv_sujeta AndAlso Not ifv_exenta Then
                    ' Without the invoice's type list the array is empty, and the IVA-type check
                    ' below is skipped rather than failing every line.
                    P_TiposIvaPermitidos = If(oTipos Is Nothing, {}, oTipos.lstSysTipoIva.Select(Function(t) t.stt_id).ToArray)
                    ' Branches by flags: subject and not exempt allows exemption codes 1 to 3;
                    ' subject and exempt allows 4 to 9 with IVA type 0 or 1; not subject allows
                    ' only exemption 0.
                    P_TiposExentoPermitidos = {1, 2, 3}
                ElseIf ifv_sujeta Then
                    P_TiposIvaPermitidos = {0, 1}
                    P_TiposExentoPermitidos = {4, 5, 6, 7, 8, 9}
                Else
                    P_TiposIvaPermitidos = {0, 1}
                    P_TiposExentoPermitidos = {0}
                End If
                P_TiposOperacionPermitidos = {1, 2}
                ' Always 2 here, so no check in this method depends on it.
                P_DebeSerSujeta = 2
                ' Only an invoice whose first operation key is 2 forces exemption; a line with no
                ' invoice is left unconstrained.
                P_DebeSerExenta = If(P_Emitida IsNot Nothing AndAlso P_Emitida.ife_sto_1 = 2, CByte(1), CByte(2))
                Dim oSb As New StringBuilder
                ' A missing operation type is reported only when there is no invoice or the
                ' invoice's ife_stg_id is 2.
                M_Incidencia(oSb, ifv_stv_id = 0 AndAlso (P_Emitida Is Nothing OrElse P_Emitida.ife_stg_id = 2), "Falta el tipo de operación.")
                M_Incidencia(oSb, P_TiposIvaPermitidos.Length > 0 AndAlso Not P_TiposIvaPermitidos.Contains(ifv_stt_id), "El tipo de IVA no corresponde.")
                M_Incidencia(oSb, Not P_TiposExentoPermitidos.Contains(ifv_sts_id), "El tipo de exención no corresponde.")
                M_Incidencia(oSb, Not ifv_sujeta AndAlso ifv_stn_id = 0, "Falta la causa de no sujeción.")
                M_Incidencia(oSb, P_DebeSerExenta = 1 AndAlso Not ifv_exenta, "La operación debe ser exenta.")
                ' The arithmetic check runs only for subject, non-exempt lines, and only when
                ' stt_code parses as a number in invariant culture, so "10.5" reads as ten and a
                ' half and a non-numeric code skips the check.
                If oTipos IsNot Nothing AndAlso ifv_sujeta AndAlso Not ifv_exenta Then
                    Dim oTipo = oTipos.lstSysTipoIva.Find(Function(t) t.stt_id = ifv_stt_id)
                    Dim nPct As Decimal
                    If oTipo.stt_code IsNot Nothing AndAlso Decimal.TryParse(oTipo.stt_code, NumberStyles.Number, CultureInfo.InvariantCulture, nPct) Then
                        ' Example: base 100 at code "21" gives 21.00; a cuota of 21.01 differs by
                        ' exactly 0.01 and passes, while 21.02 is flagged. Rounding is away from
                        ' zero, so 10.50 at 5 gives 0.525, which becomes 0.53.
                        M_Incidencia(oSb, Math.Abs(Math.Round(ifv_base * nPct / 100D, 2, MidpointRounding.AwayFromZero) - ifv_cuota) > 0.01D, "La cuota no corresponde a la base y el tipo de IVA.")
                    End If
                End If
                ' An empty string marks the line as valid; Emitida.M_GetIncidencias counts any
                ' non-empty value among live lines as an invoice incidence.
                P_Incidencias = oSb.ToString
            End Sub
        End Class

        ''' <summary>
        ''' Inmueble de un arrendamiento (Inv_EmitidaInm).
        ''' </summary>
        Public Class EmitidaInm
            Inherits InvRegistro

            Protected Overrides ReadOnly Property P_Tabla As String
                Get
                    Return "Inv_EmitidaInm"
                End Get
            End Property
            Protected Overrides ReadOnly Property P_Prefijo As String
                Get
                    Return "ifi_"
                End Get
            End Property

            Public Property ifi_id As Integer
            ''' <summary>
            ''' Foreign key to the owning invoice, the column M_CargaHijos and M_SqlHijos use for
            ''' this table.
            ''' </summary>
            Public Property ifi_ife_id As Integer
            Public Property ifi_sti_id As Byte
            Public Property ifi_inmref As String
        End Class

        ''' <summary>
        ''' Datos de la rectificación (Inv_EmitidaRec) y facturas rectificadas.
        ''' </summary>
        Public Class EmitidaRec
            Inherits InvRegistro

            Protected Overrides ReadOnly Property P_Tabla As String
                Get
                    Return "Inv_EmitidaRec"
                End Get
            End Property
            Protected Overrides ReadOnly Property P_Prefijo As String
                Get
                    Return "ifr_"
                End Get
            End Property

            Public Property ifr_id As Integer
            Public Property ifr_ife_id As Integer
            ''' <summary>
            ''' Zero means no rectification type; Emitida.M_GetIncidencias reports that for
            ''' rectifying invoices.
            ''' </summary>
            Public Property ifr_str_id As Byte
            Public Property ifr_recbas As Decimal
            Public Property ifr_reccuo As Decimal
            Public Property ifr_recacu As Decimal

            ''' <summary>
            ''' Filled by Emitida.M_CargaHijos and written by Emitida.M_SqlHijos only while this
            ''' rectification row exists.
            ''' </summary>
            Public Property P_RecFacturas As List(Of RecFactura)

            ''' <summary>
            ''' Factura rectificada (Inv_EmitidaRecNum).
            ''' </summary>
            Public Class RecFactura
                Inherits InvRegistro

                Protected Overrides ReadOnly Property P_Tabla As String
                    Get
                        Return "Inv_EmitidaRecNum"
                    End Get
                End Property
                Protected Overrides ReadOnly Property P_Prefijo As String
                    Get
                        Return "irt_"
                    End Get
                End Property

                Public Property irt_id As Integer
                ''' <summary>
                ''' Holds the invoice id, not the id of the rectification row.
                ''' </summary>
                Public Property irt_ife_id As Integer
                Public Property irt_recnum As String
                Public Property irt_recdat As Date
            End Class
        End Class

        ''' <summary>
        ''' Ticket agrupado en un asiento resumen (Inv_EmitidaAgr); número y fecha son los del ticket.
        ''' </summary>
        Public Class EmitidaAgr
            Inherits InvRegistro

            Protected Overrides ReadOnly Property P_Tabla As String
                Get
                    Return "Inv_EmitidaAgr"
                End Get
            End Property
            Protected Overrides ReadOnly Property P_Prefijo As String
                Get
                    Return "ifg_"
                End Get
            End Property

            Public Property ifg_id As Integer
            Public Property ifg_ife_id As Integer
            ''' <summary>
            ''' Id of the ticket's own Inv_Emitida row; CargaDetalleAgrupadas uses it to read the
            ''' number and date below.
            ''' </summary>
            Public Property ifg_ife_as As Integer
            ''' <summary>
            ''' Filled by CargaDetalleAgrupadas from the ticket's own row, with trailing spaces
            ''' trimmed, and left as it was when that row is not found.
            ''' </summary>
            Public Property ife_eminum As String
            Public Property ife_facdat As Date
        End Class

    End Class

End Namespace
