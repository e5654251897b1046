Imports System.Data.SqlClient
Imports System.Text

Namespace Facturas

    ''' <summary>
    ''' Factura recibida (Inv_Recibida) con sus líneas de IVA, DUA, datos de rectificación y
    ''' facturas agrupadas.
    ''' </summary>
    Public Class Recibida
        Inherits InvRegistro

        ''' <summary>
        ''' Parent of five child tables. M_CreaTablasHijas, M_CargaHijos, M_SqlBorraHijos and
        ''' M_SqlHijos each name them, so adding a child table means updating all four.
        ''' </summary>
        Protected Overrides ReadOnly Property P_Tabla As String
            Get
                Return "Inv_Recibida"
            End Get
        End Property
        Protected Overrides ReadOnly Property P_Prefijo As String
            Get
                Return "ifr_"
            End Get
        End Property

        Public Property ifr_id As Integer
        Public Property ifr_acy_id As Integer
        ''' <summary>
        ''' Invoice type. M_CargaHijos derives P_EsRectificativa (3 to 7), P_EsDUA (10 or 12) and
        ''' P_EsAgrupada (9) from it.
        ''' </summary>
        Public Property ifr_stc_id As Byte
        Public Property ifr_eminum As String
        Public Property ifr_numend As String
        Public Property ifr_facdat As Date
        Public Property ifr_facope As Date
        Public Property ifr_facdex As Date
        Public Property ifr_period As Byte
        Public Property ifr_ejerci As Integer
        Public Property ifr_eminif As String
        Public Property ifr_eminom As String
        Public Property ifr_ge1_em As Short
        Public Property ifr_std_em As Byte
        Public Property ifr_recnif As String
        Public Property ifr_recnom As String
        Public Property ifr_ge1_re As Short
        Public Property ifr_std_re As Byte
        ''' <summary>
        ''' Three operation keys. Only the first is required by M_GetIncidencias, and a 7 in any of
        ''' them sets P_HayPagos.
        ''' </summary>
        Public Property ifr_stp_1 As Byte
        Public Property ifr_stp_2 As Byte
        Public Property ifr_stp_3 As Byte
        Public Property ifr_faccon As String
        ''' <summary>
        ''' Both totals are overwritten by M_CalculaTotal from the live IVA lines whenever any
        ''' exist.
        ''' </summary>
        Public Property ifr_factot As Decimal
        Public Property ifr_faccuo As Decimal
        Public Property ifr_sucnif As String
        Public Property ifr_sucnam As String
        Public Property ifr_refext As String
        Public Property ifr_art723 As Boolean
        Public Property ifr_ggered As Boolean
        Public Property ifr_pencom As Boolean
        Public Property ifr_errfor As Boolean

        ''' <summary>
        ''' Representante del emisor que lee la importación; no es columna de la tabla.
        ''' </summary>
        Public Property ifr_emirep As String

        Protected Overrides ReadOnly Property P_NoColumnas As String()
            Get
                Return {"ifr_emirep"}
            End Get
        End Property

        Public Property aeatContrasteEstado As String
        Public Property aeatContrasteFecha As Date
        Public Property aeatContrasteImporte As Decimal
        Public Property aeatContrasteBase As Decimal
        Public Property aeatContrasteBaseIsp As Decimal
        Public Property aeatContrasteCuota As Decimal
        Public Property aeatContrasteCuotaRecargo As Decimal

        Public Property P_Ivas As List(Of RecibidaIva)
        Public Property P_Dua As RecibidaDua
        Public Property P_RecibidaRec As RecibidaRec
        Public Property P_Agrupadas As List(Of RecibidaAgr)
        ''' <summary>
        ''' Returned by M_Duplicados; Nothing until assigned.
        ''' </summary>
        Public Property P_FacturasDuplicadas As List(Of Integer)

        ''' <summary>
        ''' These flags are set only by M_CargaHijos and stay False on a record whose children were
        ''' never loaded. M_GetIncidencias reads P_EsDUA and P_EsRectificativa.
        ''' </summary>
        Public Property P_EsDUA As Boolean
        Public Property P_EsRectificativa As Boolean
        Public Property P_EsAgrupada As Boolean
        Public Property P_HayPagos As Boolean

#Region " Claves con que los envíos casan las respuestas "

        Public ReadOnly Property aeatCodigoPaisEmisor As Short
            Get
                Return ifr_ge1_em
            End Get
        End Property
        Public ReadOnly Property Trimmed_aeatCodigoNif As String
            Get
                ' A Nothing NIF becomes an empty string before trimming, so this key is never
                ' Nothing.
                Return If(ifr_eminif, String.Empty).Trim
            End Get
        End Property
        Public Function M_GetFechaExpedicion() As Date
            ' The expedition date is ifr_facdex, while the duplicate check in M_CompruebaGuardar
            ' works on ifr_facdat.
            Return ifr_facdex
        End Function
        ''' <summary>
        ''' The icc_ and ifc_ aliases below return the same issuer NIF, country, number and
        ''' expedition date under other names.
        ''' </summary>
        Public ReadOnly Property icc_emicif As String
            Get
                Return ifr_eminif
            End Get
        End Property
        Public ReadOnly Property icc_emicidiso As Short
            Get
                Return ifr_ge1_em
            End Get
        End Property
        Public ReadOnly Property icc_fecE As Date
            Get
                Return ifr_facdex
            End Get
        End Property
        Public ReadOnly Property icc_numE As String
            Get
                Return ifr_eminum
            End Get
        End Property
        Public ReadOnly Property ifc_emifac As String
            Get
                Return ifr_eminum
            End Get
        End Property
        Public ReadOnly Property ifc_emifec As Date
            Get
                Return ifr_facdex
            End Get
        End Property
        Public ReadOnly Property ifc_eminif As String
            Get
                Return ifr_eminif
            End Get
        End Property
        Public ReadOnly Property ifc_ge1_em As Short
            Get
                Return ifr_ge1_em
            End Get
        End Property

#End Region

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            MyBase.New(oData)
        End Sub

        Public Sub New(ByRef oData As BrisaNex.BrisaNex, ByVal oRow As DataRow)
            MyBase.New(oData, oRow)
        End Sub

        ''' <summary>
        ''' Línea de IVA con los datos que dan los servicios de consulta.
        ''' </summary>
        Public Shared Function GetNewIva(ByVal lInversion As Boolean, ByVal nTipoIva As Byte, ByVal nBase As Decimal, ByVal nCuota As Decimal,
                                         ByVal nTipoRecargo As Byte, ByVal nCuotaRecargo As Decimal, ByVal nPctReagyp As Decimal, ByVal nImpReagyp As Decimal) As RecibidaIva
            ' Builds an unsaved line with no data object or row. Its M_Calcula therefore builds no
            ' tax-type lookup and skips the type check, unless the REAGYP amount is nonzero.
            Return New RecibidaIva With {.irv_invsuj = lInversion, .irv_stt_id = nTipoIva, .irv_base = nBase, .irv_cuota = nCuota,
                                         .irv_stq_id = nTipoRecargo, .irv_reccuo = nCuotaRecargo, .irv_ivagyp = nPctReagyp, .irv_impgyp = nImpReagyp}
        End Function

        Protected Overrides Sub M_CreaTablasHijas()
            ' Base tables first, then the three list tables for this id.
            MyBase.M_CreaTablasHijas()
            P_Data.M_DBCreate("Inv_RecibidaIva", "irv_ifr_id", ifr_id)
            P_Data.M_DBCreate("Inv_RecibidaRecNum", "irn_ifr_id", ifr_id)
            P_Data.M_DBCreate("Inv_RecibidaAgr", "irg_ifr_id", ifr_id)
            ' La pantalla enlaza controles a la fila 0 del DUA y de la rectificación.
            For Each cTabla In {"Inv_RecibidaDua:iru_ifr_id", "Inv_RecibidaRec:irr_ifr_id"}
                ' Each entry is a "table:foreign key" pair split on the colon.
                Dim aT = cTabla.Split(":"c)
                Dim oTb = P_Data.M_DBCreate(aT(0), aT(1), ifr_id)
                ' Adds a blank row carrying this id only when the table exists and is empty, so
                ' running this again never adds a second row.
                If oTb IsNot Nothing AndAlso oTb.Rows.Count = 0 Then P_Data.M_DBAppend(aT(0), True)(aT(1)) = ifr_id
            Next
        End Sub

        Protected Overrides Sub M_CargaHijos()
            ' Loads children keyed by this id. The DUA and the rectification keep only their first
            ' row, or Nothing when none exists.
            P_Ivas = M_CargaLista(Of RecibidaIva)("Inv_RecibidaIva", "irv_ifr_id")
            P_Dua = M_CargaLista(Of RecibidaDua)("Inv_RecibidaDua", "iru_ifr_id").FirstOrDefault
            P_RecibidaRec = M_CargaLista(Of RecibidaRec)("Inv_RecibidaRec", "irr_ifr_id").FirstOrDefault
            ' Rectified invoices are attached only when a rectification row exists, and they are
            ' read by the parent id column irn_ifr_id.
            If P_RecibidaRec IsNot Nothing Then P_RecibidaRec.P_RecFacturas = M_CargaLista(Of RecibidaRec.RecFactura)("Inv_RecibidaRecNum", "irn_ifr_id")
            P_Agrupadas = M_CargaLista(Of RecibidaAgr)("Inv_RecibidaAgr", "irg_ifr_id")
            ' Types 3 through 7 inclusive count as rectifying, so for example 2 and 8 do not.
            P_EsRectificativa = ifr_stc_id >= 3 AndAlso ifr_stc_id <= 7
            P_EsDUA = ifr_stc_id = 10 OrElse ifr_stc_id = 12
            P_EsAgrupada = ifr_stc_id = 9
            ' CByte makes the literal match the Byte array's element type for Contains.
            P_HayPagos = {ifr_stp_1, ifr_stp_2, ifr_stp_3}.Contains(CByte(7))
        End Sub

        Public Overrides Sub M_CalculaTotal()
            ' The parameterless override recalculates both the total and the deductible cuota.
            M_CalculaTotal(True, True)
        End Sub

        ''' <summary>
        ''' Total (bases, cuotas, recargos y compensaciones REAGYP) y cuota deducible (cuotas) de las
        ''' líneas de IVA.
        ''' </summary>
        Public Overloads Sub M_CalculaTotal(ByVal lTotal As Boolean, ByVal lCuota As Boolean)
            Dim oIvas = M_Vivas(P_Ivas)
            ' With no live lines, both totals keep their previous values instead of dropping to
            ' zero.
            If oIvas.Count = 0 Then Return
            ' Example: base 100, cuota 21, recargo 5.2 and REAGYP 0 give a total of 126.2 and a
            ' cuota of 21. Two such lines give 252.4 and 42.
            If lTotal Then ifr_factot = oIvas.Sum(Function(i) i.irv_base + i.irv_cuota + i.irv_reccuo + i.irv_impgyp)
            If lCuota Then ifr_faccuo = oIvas.Sum(Function(i) i.irv_cuota)
        End Sub

        Protected Overrides Function M_GetIncidencias() As String
            ' Recalculates every line, including any that M_Vivas would drop, so each line's
            ' P_Incidencias is current before line checks below read it.
            If P_Ivas IsNot Nothing Then P_Ivas.ForEach(Sub(i) i.M_Calcula())
            Dim oSb As New StringBuilder
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(ifr_eminum), "Falta el número de la factura.")
            M_Incidencia(oSb, ifr_facdat <= New Date(1900, 1, 1), "Falta la fecha de la factura.")
            M_Incidencia(oSb, ifr_stc_id = 0, "Falta el tipo de factura.")
            M_Incidencia(oSb, ifr_stp_1 = 0, "Falta la clave de operación.")
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(ifr_eminif), "Falta el NIF del emisor.")
            M_Incidencia(oSb, M_Vivas(P_Ivas).Count = 0, "La factura no tiene líneas de IVA.")
            M_Incidencia(oSb, M_Vivas(P_Ivas).Any(Function(i) Not String.IsNullOrEmpty(i.P_Incidencias)), "Hay líneas de IVA con incidencias.")
            ' The DUA number is required only for types 10 and 12, and a missing DUA row is
            ' treated the same as an empty number.
            M_Incidencia(oSb, P_EsDUA AndAlso (P_Dua Is Nothing OrElse String.IsNullOrWhiteSpace(P_Dua.iru_number)), "Falta el número del DUA.")
            ' For rectifying types, either a zero irr_str_id or no rectification row at all is
            ' flagged.
            M_Incidencia(oSb, P_EsRectificativa AndAlso (P_RecibidaRec Is Nothing OrElse P_RecibidaRec.irr_str_id = 0), "Falta el tipo de rectificativa.")
            Return oSb.ToString
        End Function

        Protected Overrides Function M_CompruebaGuardar() As String
            ' Duplicates share company, issuer NIF and number within the calendar year of
            ' ifr_facdat. A date in year Y searches from January 1 of Y up to but excluding
            ' January 1 of Y+1, so the same number in consecutive years is allowed.
            If M_CuentaOtros("ifr_acy_id = @loacyid and ifr_eminif = @lonif and ifr_eminum = @lonumber and ifr_facdat >= @lodesde and ifr_facdat < @lohasta",
                             {New SqlParameter("loacyid", ifr_acy_id), New SqlParameter("lonif", If(ifr_eminif, String.Empty)), New SqlParameter("lonumber", If(ifr_eminum, String.Empty)),
                              New SqlParameter("lodesde", New Date(ifr_facdat.Year, 1, 1)), New SqlParameter("lohasta", New Date(ifr_facdat.Year + 1, 1, 1))}) > 0 Then
                Return "Ya existe la factura recibida " & ifr_eminum & " del emisor " & ifr_eminif & " en el ejercicio " & ifr_facdat.Year.ToString & "."
            End If
            Return String.Empty
        End Function

        Protected Overrides Function M_Duplicados() As List(Of Integer)
            Return P_FacturasDuplicadas
        End Function

        Protected Overrides Sub M_SqlBorraHijos(ByRef oSb As StringBuilder)
            ' One batch with the integer id formatted into each statement. It covers the same five
            ' tables that M_SqlHijos writes, so a new child table must be added to both.
            oSb.AppendLine(String.Format("delete from Inv_RecibidaIva where irv_ifr_id = {0}; delete from Inv_RecibidaDua where iru_ifr_id = {0}; delete from Inv_RecibidaRec where irr_ifr_id = {0}; delete from Inv_RecibidaRecNum where irn_ifr_id = {0}; delete from Inv_RecibidaAgr where irg_ifr_id = {0};", ifr_id))
        End Sub

        Protected Overrides Sub M_SqlHijos(ByRef oSb As StringBuilder)
            ' Single-row children are wrapped in one-element arrays so they go through the same
            ' list routine. Rectified invoices are written only together with their rectification
            ' row.
            M_SqlLista(oSb, P_Ivas, "irv_ifr_id")
            If P_Dua IsNot Nothing Then M_SqlLista(oSb, {P_Dua}, "iru_ifr_id")
            If P_RecibidaRec IsNot Nothing Then
                M_SqlLista(oSb, {P_RecibidaRec}, "irr_ifr_id")
                M_SqlLista(oSb, P_RecibidaRec.P_RecFacturas, "irn_ifr_id")
            End If
            M_SqlLista(oSb, P_Agrupadas, "irg_ifr_id")
        End Sub

        ''' <summary>
        ''' Línea de IVA (Inv_RecibidaIva).
        ''' </summary>
        Public Class RecibidaIva
            Inherits InvRegistro

            Protected Overrides ReadOnly Property P_Tabla As String
                Get
                    Return "Inv_RecibidaIva"
                End Get
            End Property
            Protected Overrides ReadOnly Property P_Prefijo As String
                Get
                    Return "irv_"
                End Get
            End Property

            Public Property irv_id As Integer
            Public Property irv_ifr_id As Integer
            Public Property irv_stt_id As Byte
            Public Property irv_stq_id As Byte
            Public Property irv_invsuj As Boolean
            Public Property irv_base As Decimal
            Public Property irv_cuota As Decimal
            Public Property irv_reccuo As Decimal
            Public Property irv_impgyp As Decimal
            Public Property irv_ivagyp As Decimal

            ''' <summary>
            ''' Filled by M_Calcula; an empty array switches the type check off.
            ''' </summary>
            Public Property P_TiposIvaPermitidos As Byte()

            ''' <summary>
            ''' Created lazily in M_Calcula, and only when this line has a source row.
            ''' </summary>
            Private P_SysTipoIva As SysTipos.SysTipoIva

            Public Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByRef oData As BrisaNex.BrisaNex, ByVal oRow As DataRow)
                MyBase.New(oData, oRow)
            End Sub

            ''' <summary>
            ''' Empty override: a line has no child tables, so the base creation is deliberately not
            ''' called.
            ''' </summary>
            Protected Overrides Sub M_CreaTablasHijas()
            End Sub

            ''' <summary>
            ''' Cualquier tipo de IVA; con compensación REAGYP la línea no lleva IVA.
            ''' </summary>
            Protected Friend Overrides Sub M_Calcula()
                If P_SysTipoIva Is Nothing AndAlso P_Row IsNot Nothing Then P_SysTipoIva = New SysTipos.SysTipoIva(P_Data)
                ' A nonzero REAGYP amount restricts the type to 0. Otherwise any type from the
                ' lookup is accepted, and with no lookup no type is checked.
                If irv_impgyp <> 0 Then
                    P_TiposIvaPermitidos = {0}
                ElseIf P_SysTipoIva IsNot Nothing Then
                    P_TiposIvaPermitidos = P_SysTipoIva.lstSysTipoIva.Select(Function(t) t.stt_id).ToArray
                Else
                    P_TiposIvaPermitidos = {}
                End If
                Dim oSb As New StringBuilder
                ' Example: irv_impgyp 3.5 with irv_stt_id 4 is flagged. With irv_impgyp 0 and no
                ' lookup, the same line passes this check.
                M_Incidencia(oSb, P_TiposIvaPermitidos.Length > 0 AndAlso Not P_TiposIvaPermitidos.Contains(irv_stt_id), "El tipo de IVA no corresponde.")
                M_Incidencia(oSb, irv_base = 0, "Falta la base imponible.")
                ' The parent's M_GetIncidencias tests this text for emptiness to decide whether
                ' any IVA line has issues.
                P_Incidencias = oSb.ToString
            End Sub
        End Class

        ''' <summary>
        ''' Documento de importación (Inv_RecibidaDua).
        ''' </summary>
        Public Class RecibidaDua
            Inherits InvRegistro

            Protected Overrides ReadOnly Property P_Tabla As String
                Get
                    Return "Inv_RecibidaDua"
                End Get
            End Property
            Protected Overrides ReadOnly Property P_Prefijo As String
                Get
                    Return "iru_"
                End Get
            End Property

            Public Property iru_id As Integer
            Public Property iru_ifr_id As Integer
            ''' <summary>
            ''' Required when the parent invoice is of a DUA type.
            ''' </summary>
            Public Property iru_number As String
            Public Property iru_date As Date
        End Class

        ''' <summary>
        ''' Datos de la rectificación (Inv_RecibidaRec) y facturas rectificadas.
        ''' </summary>
        Public Class RecibidaRec
            Inherits InvRegistro

            Protected Overrides ReadOnly Property P_Tabla As String
                Get
                    Return "Inv_RecibidaRec"
                End Get
            End Property
            Protected Overrides ReadOnly Property P_Prefijo As String
                Get
                    Return "irr_"
                End Get
            End Property

            Public Property irr_id As Integer
            Public Property irr_ifr_id As Integer
            ''' <summary>
            ''' Zero is flagged by the parent's M_GetIncidencias when the invoice type is
            ''' rectifying.
            ''' </summary>
            Public Property irr_str_id As Byte
            Public Property irr_recbas As Decimal
            Public Property irr_reccuo As Decimal
            Public Property irr_recacu As Decimal

            ''' <summary>
            ''' Filled only by the parent's M_CargaHijos, keyed by the parent invoice id rather than
            ''' this row's id.
            ''' </summary>
            Public Property P_RecFacturas As List(Of RecFactura)

            ''' <summary>
            ''' Factura rectificada (Inv_RecibidaRecNum).
            ''' </summary>
            Public Class RecFactura
                Inherits InvRegistro

                Protected Overrides ReadOnly Property P_Tabla As String
                    Get
                        Return "Inv_RecibidaRecNum"
                    End Get
                End Property
                Protected Overrides ReadOnly Property P_Prefijo As String
                    Get
                        Return "irn_"
                    End Get
                End Property

                Public Property irn_id As Integer
                Public Property irn_ifr_id As Integer
                Public Property irn_recnum As String
                Public Property irn_recdat As Date
            End Class
        End Class

        ''' <summary>
        ''' Factura agrupada en un asiento resumen (Inv_RecibidaAgr).
        ''' </summary>
        Public Class RecibidaAgr
            Inherits InvRegistro

            Protected Overrides ReadOnly Property P_Tabla As String
                Get
                    Return "Inv_RecibidaAgr"
                End Get
            End Property
            Protected Overrides ReadOnly Property P_Prefijo As String
                Get
                    Return "irg_"
                End Get
            End Property

            Public Property irg_id As Integer
            ''' <summary>
            ''' Parent invoice id; M_SqlBorraHijos deletes these rows through this column.
            ''' </summary>
            Public Property irg_ifr_id As Integer
            Public Property irg_recnum As String
            Public Property irg_recdat As Date
        End Class

    End Class

End Namespace
