Imports System.Data.SqlClient
Imports System.Text

Namespace Facturas

    ''' <summary>
    ''' Cobro de una factura emitida (Inv_CobroEmitida), régimen de criterio de caja.
    ''' </summary>
    Public Class CobroEmitida
        Inherits InvRegistro

        ''' <summary>
        ''' Table name for this record; P_Prefijo below gives the column prefix that every ice_
        ''' property of this class carries.
        ''' </summary>
        Protected Overrides ReadOnly Property P_Tabla As String
            Get
                Return "Inv_CobroEmitida"
            End Get
        End Property
        Protected Overrides ReadOnly Property P_Prefijo As String
            Get
                Return "ice_"
            End Get
        End Property

        Public Property ice_id As Integer
        ''' <summary>
        ''' Id of the issued invoice being collected. Zero means no invoice: M_CompruebaGuardar
        ''' refuses the save, and M_CargaHijos has nothing to load.
        ''' </summary>
        Public Property ice_ife_id As Integer
        Public Property ice_eminum As String
        Public Property ice_datope As Date
        Public Property ice_total As Decimal
        Public Property ice_stm_id As Byte
        Public Property ice_accoun As String
        Public Property ice_pencom As Boolean
        Public Property ice_errfor As Boolean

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
        ''' Estado de comunicación del cobro (P_StatusComm).
        ''' </summary>
        Public Enum statusRegCobro As Byte
            ''' <summary>
            ''' Values 10, 11 and 12; OpSeguro.Status uses the same three numbers.
            ''' </summary>
            EnAlta = 10
            EnModif = 11
            EnBaja = 12
        End Enum

        ''' <summary>
        ''' Cached issued invoice. The derived key properties below read from it, and M_CargaHijos
        ''' replaces it whenever its ife_id differs from ice_ife_id.
        ''' </summary>
        Public Property P_FacturaEmitida As FacturaEmitidaCab
        Public Property P_FacturaImp As Emitida
        Public Property P_ClaveImpPadre As Integer

        ''' <summary>
        ''' Handed back by M_Duplicados. It stays Nothing until a caller assigns it.
        ''' </summary>
        Public Property P_CobrosDuplicados As List(Of Integer)

        Protected Overrides Function M_Duplicados() As List(Of Integer)
            Return P_CobrosDuplicados
        End Function

        ' Datos de la factura cobrada, con que los envíos casan las respuestas.
        Public ReadOnly Property ice_eminif As String
            Get
                ' Returns an empty string when no invoice is loaded, so callers matching on this
                ' key see an empty NIF until M_CargaHijos has run.
                Return If(P_FacturaEmitida Is Nothing, String.Empty, P_FacturaEmitida.ife_eminif)
            End Get
        End Property
        Public ReadOnly Property ice_facdat As Date
            Get
                ' Using If with Nothing for a Date gives the default Date, whose year is 1.
                Return If(P_FacturaEmitida Is Nothing, Nothing, P_FacturaEmitida.ife_facdat)
            End Get
        End Property
        Public ReadOnly Property ice_year As Short
            Get
                ' With no invoice loaded, ice_facdat is the default Date, so this returns 1.
                ' CShort cannot overflow here because Date years stop at 9999.
                Return CShort(ice_facdat.Year)
            End Get
        End Property
        Public ReadOnly Property aeatFacturaRef As String
            Get
                ' The reference is the invoice's own number (ife_eminum), not this collection's
                ' ice_eminum.
                Return If(P_FacturaEmitida Is Nothing, String.Empty, P_FacturaEmitida.ife_eminum)
            End Get
        End Property

        Protected Overrides Sub M_DataAsignada()
            ' FacturaEmitidaCab.P_Data is reached through the type, so it is shared and not held
            ' per instance. M_CargaHijos builds the invoice without passing data, so this
            ' assignment has to happen before loading. Every instance that assigns it overwrites
            ' the value for all the others.
            FacturaEmitidaCab.P_Data = P_Data
        End Sub

        Protected Overrides Sub M_CargaHijos()
            ' Reloads only when the id is positive and the cached invoice is missing or belongs to
            ' another id. For example, cached ife_id 5 with ice_ife_id 7 reloads, and 7 with 7
            ' keeps the cache. An id of 0 leaves any earlier invoice in place.
            If ice_ife_id > 0 AndAlso (P_FacturaEmitida Is Nothing OrElse P_FacturaEmitida.ife_id <> ice_ife_id) Then
                P_FacturaEmitida = New FacturaEmitidaCab With {.ife_id = ice_ife_id}
                P_FacturaEmitida.CargaFacturaRow()
            End If
        End Sub

        Protected Overrides Function M_GetIncidencias() As String
            Dim oSb As New StringBuilder
            ' The three checks are independent and are passed to M_Incidencia in order. A default
            ' Date, or any date on or before the first day of 1900, counts as a missing date.
            M_Incidencia(oSb, ice_datope <= New Date(1900, 1, 1), "Falta la fecha del cobro.")
            ' Only an amount of exactly zero is flagged; negative amounts pass this check.
            M_Incidencia(oSb, ice_total = 0, "Falta el importe del cobro.")
            M_Incidencia(oSb, ice_stm_id = 0, "Falta el medio de cobro.")
            Return oSb.ToString
        End Function

        Protected Overrides Function M_CompruebaGuardar() As String
            ' Only a zero id is refused. The id is not checked against the invoice table here.
            Return If(ice_ife_id = 0, "El cobro no tiene factura emitida.", String.Empty)
        End Function
    End Class

    ''' <summary>
    ''' Pago de una factura recibida (Inv_PagoRecibida), régimen de criterio de caja.
    ''' </summary>
    Public Class PagoRecibida
        Inherits InvRegistro

        ''' <summary>
        ''' Mirrors CobroEmitida for received invoices, using Inv_PagoRecibida and the icr_ prefix.
        ''' It has no derived key properties and no status enum.
        ''' </summary>
        Protected Overrides ReadOnly Property P_Tabla As String
            Get
                Return "Inv_PagoRecibida"
            End Get
        End Property
        Protected Overrides ReadOnly Property P_Prefijo As String
            Get
                Return "icr_"
            End Get
        End Property

        Public Property icr_id As Integer
        ''' <summary>
        ''' Received invoice id. Zero leaves M_CargaHijos idle and makes M_CompruebaGuardar refuse
        ''' the save.
        ''' </summary>
        Public Property icr_ifr_id As Integer
        Public Property icr_eminum As String
        Public Property icr_datope As Date
        Public Property icr_total As Decimal
        Public Property icr_stm_id As Byte
        Public Property icr_accoun As String
        Public Property icr_pencom As Boolean
        Public Property icr_errfor As Boolean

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
        ''' Cached received invoice. M_CargaHijos replaces it when its ifr_id differs from
        ''' icr_ifr_id.
        ''' </summary>
        Public Property P_FacturaRecibida As FacturaRecibidaCab
        Public Property P_FacturaImp As Recibida
        Public Property P_ClaveImpPadre As Integer

        ''' <summary>
        ''' Returned by M_Duplicados; Nothing until assigned.
        ''' </summary>
        Public Property P_PagosDuplicados As List(Of Integer)

        Protected Overrides Function M_Duplicados() As List(Of Integer)
            Return P_PagosDuplicados
        End Function

        Protected Overrides Sub M_DataAsignada()
            ' Same shared-data handshake as CobroEmitida. FacturaRecibidaCab.P_Data is type-wide
            ' and must be set before M_CargaHijos builds the invoice without a data argument.
            FacturaRecibidaCab.P_Data = P_Data
        End Sub

        Protected Overrides Sub M_CargaHijos()
            ' For example, cached ifr_id 3 with icr_ifr_id 3 keeps the cache, and icr_ifr_id 0
            ' skips loading entirely.
            If icr_ifr_id > 0 AndAlso (P_FacturaRecibida Is Nothing OrElse P_FacturaRecibida.ifr_id <> icr_ifr_id) Then
                P_FacturaRecibida = New FacturaRecibidaCab With {.ifr_id = icr_ifr_id}
                P_FacturaRecibida.CargaFacturaRow()
            End If
        End Sub

        Protected Overrides Function M_GetIncidencias() As String
            Dim oSb As New StringBuilder
            ' Uses the same thresholds as the issued-invoice collection: a date on or before the
            ' start of 1900, an amount of exactly zero, and a zero method are each passed as true.
            M_Incidencia(oSb, icr_datope <= New Date(1900, 1, 1), "Falta la fecha del pago.")
            M_Incidencia(oSb, icr_total = 0, "Falta el importe del pago.")
            M_Incidencia(oSb, icr_stm_id = 0, "Falta el medio de pago.")
            Return oSb.ToString
        End Function

        Protected Overrides Function M_CompruebaGuardar() As String
            ' Only a zero invoice id blocks the save.
            Return If(icr_ifr_id = 0, "El pago no tiene factura recibida.", String.Empty)
        End Function
    End Class

    ''' <summary>
    ''' Cobros en metálico de un ejercicio de una contraparte que superan 6.000 euros (Inv_CobroMetalico).
    ''' </summary>
    Public Class CobroMetalico
        Inherits InvRegistro

        ''' <summary>
        ''' Rows are unique per company, year, counterparty NIF and country, as M_CompruebaGuardar
        ''' enforces.
        ''' </summary>
        Protected Overrides ReadOnly Property P_Tabla As String
            Get
                Return "Inv_CobroMetalico"
            End Get
        End Property
        Protected Overrides ReadOnly Property P_Prefijo As String
            Get
                Return "icm_"
            End Get
        End Property

        Public Property icm_id As Integer
        ''' <summary>
        ''' Scopes the duplicate check, so two companies can each hold a row for the same
        ''' counterparty and year.
        ''' </summary>
        Public Property icm_acy_id As Integer
        Public Property icm_year As Integer
        Public Property icm_eminif As String
        Public Property icm_eminum As String
        Public Property icm_ge1_em As Short
        Public Property icm_std_em As Byte
        ''' <summary>
        ''' Counterparty NIF. aeatNifContraparte returns it, and it is part of the duplicate key.
        ''' </summary>
        Public Property icm_recnif As String
        Public Property icm_recnom As String
        Public Property icm_ge1_re As Short
        Public Property icm_std_re As Byte
        Public Property icm_nifrep As String
        ''' <summary>
        ''' Yearly amount; M_GetIncidencias flags anything that does not exceed 6000.
        ''' </summary>
        Public Property icm_factot As Decimal
        Public Property icm_sucnif As String
        Public Property icm_sucnam As String
        Public Property icm_pencom As Boolean
        Public Property icm_errfor As Boolean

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
        ''' Returned by M_Duplicados; Nothing until a caller assigns it.
        ''' </summary>
        Public Property P_CobrosMetalicoDuplidados As List(Of Integer)

        Protected Overrides Function M_Duplicados() As List(Of Integer)
            Return P_CobrosMetalicoDuplidados
        End Function
        ''' <summary>
        ''' Both counterparty keys come from the receiver fields (icm_recnif, icm_ge1_re), not from
        ''' the issuer fields icm_eminif and icm_ge1_em.
        ''' </summary>
        Public ReadOnly Property aeatNifContraparte As String
            Get
                Return icm_recnif
            End Get
        End Property
        Public ReadOnly Property aeatCodPaisContraparte As Short
            Get
                Return icm_ge1_re
            End Get
        End Property

        Protected Overrides Function M_GetIncidencias() As String
            Dim oSb As New StringBuilder
            ' A year of 0 counts as missing. Text fields count as missing when they are Nothing,
            ' empty or only whitespace.
            M_Incidencia(oSb, icm_year = 0, "Falta el ejercicio.")
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(icm_recnif), "Falta el NIF de la contraparte.")
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(icm_recnom), "Falta el nombre de la contraparte.")
            ' The comparison is strict: 6000.00 is flagged and 6000.01 passes.
            M_Incidencia(oSb, icm_factot <= 6000, "El importe no supera los 6.000 euros.")
            Return oSb.ToString
        End Function

        Protected Overrides Function M_CompruebaGuardar() As String
            ' Counts rows that share company, year, NIF and country. A Nothing NIF is sent as an
            ' empty string so the parameter always carries a value; it then matches only rows
            ' stored with an empty NIF.
            If M_CuentaOtros("icm_acy_id = @loacyid and icm_year = @loyear and icm_recnif = @lonif and icm_ge1_re = @lopais", {New SqlParameter("loacyid", icm_acy_id), New SqlParameter("loyear", icm_year), New SqlParameter("lonif", If(icm_recnif, String.Empty)), New SqlParameter("lopais", icm_ge1_re)}) > 0 Then
                ' A Nothing NIF concatenates as empty text in this message.
                Return "Ya existe el cobro en metálico de " & icm_recnif & " en el ejercicio " & icm_year.ToString & "."
            End If
            Return String.Empty
        End Function

    End Class

    ''' <summary>
    ''' Operación de seguros de un ejercicio con una contraparte (Inv_OpSeguro).
    ''' </summary>
    Public Class OpSeguro
        Inherits InvRegistro

        ''' <summary>
        ''' Same shape as CobroMetalico, plus ios_stu_id, an operation key that also enters the
        ''' duplicate check.
        ''' </summary>
        Protected Overrides ReadOnly Property P_Tabla As String
            Get
                Return "Inv_OpSeguro"
            End Get
        End Property
        Protected Overrides ReadOnly Property P_Prefijo As String
            Get
                Return "ios_"
            End Get
        End Property

        Public Property ios_id As Integer
        Public Property ios_acy_id As Integer
        Public Property ios_year As Integer
        ''' <summary>
        ''' Operation key. Zero is flagged in M_GetIncidencias, and rows for the same party and year
        ''' can coexist when this value differs.
        ''' </summary>
        Public Property ios_stu_id As Byte
        Public Property ios_eminif As String
        Public Property ios_eminum As String
        Public Property ios_ge1_em As Short
        Public Property ios_std_em As Byte
        Public Property ios_recnif As String
        Public Property ios_recnom As String
        Public Property ios_ge1_re As Short
        Public Property ios_std_re As Byte
        Public Property ios_nifrep As String
        Public Property ios_factot As Decimal
        Public Property ios_sucnif As String
        Public Property ios_sucnam As String
        Public Property ios_pencom As Boolean
        Public Property ios_errfor As Boolean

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
        ''' Estado de comunicación de la operación (P_StatusComm).
        ''' </summary>
        Public Enum Status As Byte
            ''' <summary>
            ''' Same numbers 10, 11 and 12 as CobroEmitida.statusRegCobro.
            ''' </summary>
            Alta = 10
            Modif = 11
            Baja = 12
        End Enum

        ''' <summary>
        ''' Returned by M_Duplicados; Nothing until assigned.
        ''' </summary>
        Public Property P_SegurosDuplidados As List(Of Integer)

        Protected Overrides Function M_Duplicados() As List(Of Integer)
            Return P_SegurosDuplidados
        End Function

        ' Contraparte, con que los envíos casan las respuestas.
        Public ReadOnly Property P_ReceptorNif As String
            Get
                ' P_ReceptorNif and ifm_nif both return ios_recnif, and P_PaisIso and ifm_pai both
                ' return ios_ge1_re, so two naming schemes read the same counterparty.
                Return ios_recnif
            End Get
        End Property
        Public ReadOnly Property P_PaisIso As Short
            Get
                Return ios_ge1_re
            End Get
        End Property
        Public ReadOnly Property ifm_nif As String
            Get
                Return ios_recnif
            End Get
        End Property
        Public ReadOnly Property ifm_pai As Short
            Get
                Return ios_ge1_re
            End Get
        End Property

        Protected Overrides Function M_GetIncidencias() As String
            Dim oSb As New StringBuilder
            M_Incidencia(oSb, ios_year = 0, "Falta el ejercicio.")
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(ios_recnif), "Falta el NIF de la contraparte.")
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(ios_recnom), "Falta el nombre de la contraparte.")
            M_Incidencia(oSb, ios_stu_id = 0, "Falta la clave de la operación de seguros.")
            ' Only exactly zero counts as missing. Unlike CobroMetalico, no 6000 threshold
            ' applies.
            M_Incidencia(oSb, ios_factot = 0, "Falta el importe.")
            Return oSb.ToString
        End Function

        Protected Overrides Function M_CompruebaGuardar() As String
            ' The key is company, year, NIF, country and operation key. For example, the same NIF
            ' in the same year with keys 1 and 2 gives two allowed rows.
            If M_CuentaOtros("ios_acy_id = @loacyid and ios_year = @loyear and ios_recnif = @lonif and ios_ge1_re = @lopais and ios_stu_id = @loclave", {New SqlParameter("loacyid", ios_acy_id), New SqlParameter("loyear", ios_year), New SqlParameter("lonif", If(ios_recnif, String.Empty)), New SqlParameter("lopais", ios_ge1_re), New SqlParameter("loclave", ios_stu_id)}) > 0 Then
                Return "Ya existe la operación de seguros de " & ios_recnif & " en el ejercicio " & ios_year.ToString & " con esa clave."
            End If
            Return String.Empty
        End Function

    End Class

    ''' <summary>
    ''' Operación de agencia de viajes de un ejercicio con una contraparte (Inv_AgenciaViajes).
    ''' </summary>
    Public Class AgenciaViajes
        Inherits InvRegistro

        ''' <summary>
        ''' Fields match CobroMetalico, but this class has no M_Duplicados override, so it supplies
        ''' no duplicate list of its own.
        ''' </summary>
        Protected Overrides ReadOnly Property P_Tabla As String
            Get
                Return "Inv_AgenciaViajes"
            End Get
        End Property
        Protected Overrides ReadOnly Property P_Prefijo As String
            Get
                Return "iav_"
            End Get
        End Property

        Public Property iav_id As Integer
        Public Property iav_acy_id As Integer
        Public Property iav_year As Integer
        Public Property iav_eminif As String
        Public Property iav_eminum As String
        Public Property iav_ge1_em As Short
        Public Property iav_std_em As Byte
        Public Property iav_recnif As String
        Public Property iav_recnom As String
        Public Property iav_ge1_re As Short
        Public Property iav_std_re As Byte
        Public Property iav_nifrep As String
        Public Property iav_factot As Decimal
        Public Property iav_sucnif As String
        Public Property iav_sucnam As String
        Public Property iav_pencom As Boolean
        Public Property iav_errfor As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            MyBase.New(oData)
        End Sub

        Public Sub New(ByRef oData As BrisaNex.BrisaNex, ByVal oRow As DataRow)
            MyBase.New(oData, oRow)
        End Sub

        Protected Overrides Function M_GetIncidencias() As String
            Dim oSb As New StringBuilder
            M_Incidencia(oSb, iav_year = 0, "Falta el ejercicio.")
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(iav_recnif), "Falta el NIF de la contraparte.")
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(iav_recnom), "Falta el nombre de la contraparte.")
            ' Only an amount of exactly zero is flagged; there is no threshold.
            M_Incidencia(oSb, iav_factot = 0, "Falta el importe.")
            Return oSb.ToString
        End Function

        Protected Overrides Function M_CompruebaGuardar() As String
            ' Uses the same duplicate columns as CobroMetalico (company, year, NIF, country), but
            ' checks them against this table.
            If M_CuentaOtros("iav_acy_id = @loacyid and iav_year = @loyear and iav_recnif = @lonif and iav_ge1_re = @lopais", {New SqlParameter("loacyid", iav_acy_id), New SqlParameter("loyear", iav_year), New SqlParameter("lonif", If(iav_recnif, String.Empty)), New SqlParameter("lopais", iav_ge1_re)}) > 0 Then
                Return "Ya existe la operación de agencia de viajes de " & iav_recnif & " en el ejercicio " & iav_year.ToString & "."
            End If
            Return String.Empty
        End Function

    End Class

    ''' <summary>
    ''' Operación intracomunitaria de una factura (Inv_OpIntracom).
    ''' </summary>
    Public Class OpIntracomunitaria
        Inherits InvRegistro

        ''' <summary>
        ''' Rows are tied to an invoice link (iop_ifx_id), and that link is the only thing
        ''' M_CompruebaGuardar checks for duplicates.
        ''' </summary>
        Protected Overrides ReadOnly Property P_Tabla As String
            Get
                Return "Inv_OpIntracom"
            End Get
        End Property
        Protected Overrides ReadOnly Property P_Prefijo As String
            Get
                Return "iop_"
            End Get
        End Property

        Public Property iop_id As Integer
        Public Property iop_acy_id As Integer
        Public Property iop_ife_id As Integer
        ''' <summary>
        ''' Invoice link id. When it is zero or below, the duplicate check is skipped, so unlinked
        ''' rows are never compared with each other.
        ''' </summary>
        Public Property iop_ifx_id As Integer
        Public Property iop_stz_id As Byte
        Public Property iop_stl_id As Byte
        Public Property iop_eminif As String
        Public Property iop_eminom As String
        Public Property iop_eminum As String
        Public Property iop_ge1_em As Short
        Public Property iop_std_em As Byte
        Public Property iop_recnif As String
        Public Property iop_recnom As String
        Public Property iop_ge1_re As Short
        Public Property iop_std_re As Byte
        ''' <summary>
        ''' Checked separately from the issuer and receiver countries; a zero here is reported as a
        ''' missing member state.
        ''' </summary>
        Public Property iop_ge1_id As Short
        Public Property iop_facdat As Date
        Public Property iop_descri As String
        Public Property iop_addres As String
        Public Property iop_docs As String
        Public Property iop_plazo As String
        Public Property iop_clirep As String
        Public Property iop_refext As String
        Public Property iop_regfac As String
        Public Property iop_ggered As Boolean
        Public Property iop_sucnif As String
        Public Property iop_sucnam As String
        Public Property iop_pencom As Boolean
        Public Property iop_errfor As Boolean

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
        ''' Returned by M_Duplicados; Nothing until assigned.
        ''' </summary>
        Public Property P_OpIntracomDuplicados As List(Of Integer)

        Protected Overrides Function M_Duplicados() As List(Of Integer)
            Return P_OpIntracomDuplicados
        End Function
        Public ReadOnly Property aeatFechaExpedicion As Date
            Get
                ' The expedition date here is iop_facdat itself, with no separate field.
                Return iop_facdat
            End Get
        End Property

        Protected Overrides Function M_GetIncidencias() As String
            Dim oSb As New StringBuilder
            ' Validates the number, date, two type codes, member state and description. The NIF
            ' and counterparty fields are not checked here.
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(iop_eminum), "Falta el número de la factura.")
            M_Incidencia(oSb, iop_facdat <= New Date(1900, 1, 1), "Falta la fecha de la factura.")
            M_Incidencia(oSb, iop_stz_id = 0, "Falta el tipo de operación.")
            M_Incidencia(oSb, iop_stl_id = 0, "Falta la clave declarado.")
            M_Incidencia(oSb, iop_ge1_id = 0, "Falta el estado miembro.")
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(iop_descri), "Falta la descripción de los bienes.")
            Return oSb.ToString
        End Function

        Protected Overrides Function M_CompruebaGuardar() As String
            ' AndAlso skips the query when iop_ifx_id is not positive. Otherwise any other row
            ' with the same link blocks the save, whatever its company, because the filter has no
            ' company column.
            If iop_ifx_id > 0 AndAlso M_CuentaOtros("iop_ifx_id = @loifxid", {New SqlParameter("loifxid", iop_ifx_id)}) > 0 Then
                Return "Ya existe la operación intracomunitaria de la factura " & iop_eminum & "."
            End If
            Return String.Empty
        End Function

    End Class

    ''' <summary>
    ''' Bien de inversión de una factura (Inv_BienInversion).
    ''' </summary>
    Public Class BienInversion
        Inherits InvRegistro

        ''' <summary>
        ''' Rows are unique per company, issuer NIF, invoice number, exact invoice date and asset
        ''' identification.
        ''' </summary>
        Protected Overrides ReadOnly Property P_Tabla As String
            Get
                Return "Inv_BienInversion"
            End Get
        End Property
        Protected Overrides ReadOnly Property P_Prefijo As String
            Get
                Return "ibi_"
            End Get
        End Property

        Public Property ibi_id As Integer
        Public Property ibi_acy_id As Integer
        Public Property ibi_ifx_id As Integer
        Public Property ibi_eminif As String
        Public Property ibi_eminom As String
        Public Property ibi_eminum As String
        Public Property ibi_ge1_em As Short
        Public Property ibi_std_em As Byte
        Public Property ibi_facdat As Date
        Public Property ibi_conbie As String
        Public Property ibi_conent As String
        Public Property ibi_datini As Date
        Public Property ibi_impanu As Decimal
        ''' <summary>
        ''' Prorate percentage; M_GetIncidencias accepts 0 through 100 inclusive.
        ''' </summary>
        Public Property ibi_imppro As Decimal
        Public Property ibi_impefe As Decimal
        Public Property ibi_clirep As String
        Public Property ibi_refext As String
        Public Property ibi_regfac As String
        Public Property ibi_sucnif As String
        Public Property ibi_sucnam As String
        Public Property ibi_pencom As Boolean
        Public Property ibi_errfor As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            MyBase.New(oData)
        End Sub

        Public Sub New(ByRef oData As BrisaNex.BrisaNex, ByVal oRow As DataRow)
            MyBase.New(oData, oRow)
        End Sub

        ' Factura del bien, con que los envíos casan las respuestas.
        Public ReadOnly Property ibi_nifemi As String
            Get
                ' These are pure pass-throughs of ibi_eminif, ibi_eminum and ibi_facdat, so
                ' changing those fields changes these keys.
                Return ibi_eminif
            End Get
        End Property
        Public ReadOnly Property ibi_numfac As String
            Get
                Return ibi_eminum
            End Get
        End Property
        Public ReadOnly Property ibi_fecfac As Date
            Get
                Return ibi_facdat
            End Get
        End Property

        Protected Overrides Function M_GetIncidencias() As String
            Dim oSb As New StringBuilder
            ' Only the number, asset, start date and prorate are checked. ibi_facdat may stay at
            ' its default, and the duplicate check then compares that default value.
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(ibi_eminum), "Falta el número de la factura.")
            M_Incidencia(oSb, String.IsNullOrWhiteSpace(ibi_conbie), "Falta la identificación del bien.")
            M_Incidencia(oSb, ibi_datini <= New Date(1900, 1, 1), "Falta la fecha de inicio de utilización.")
            ' Both bounds are inclusive: 0 and 100 pass, while -0.01 and 100.01 are flagged.
            M_Incidencia(oSb, ibi_imppro < 0 OrElse ibi_imppro > 100, "La prorrata debe estar entre 0 y 100.")
            Return oSb.ToString
        End Function

        Protected Overrides Function M_CompruebaGuardar() As String
            ' The invoice date must match exactly. Nothing texts become empty strings so every
            ' parameter has a value.
            If M_CuentaOtros("ibi_acy_id = @loacyid and ibi_eminif = @lonif and ibi_eminum = @lonumber and ibi_facdat = @lofecha and ibi_conbie = @lobien",
                             {New SqlParameter("loacyid", ibi_acy_id), New SqlParameter("lonif", If(ibi_eminif, String.Empty)), New SqlParameter("lonumber", If(ibi_eminum, String.Empty)),
                              New SqlParameter("lofecha", ibi_facdat), New SqlParameter("lobien", If(ibi_conbie, String.Empty))}) > 0 Then
                Return "Ya existe el bien " & ibi_conbie & " en la factura " & ibi_eminum & "."
            End If
            Return String.Empty
        End Function

    End Class

    ''' <summary>
    ''' Inmueble comunicado a la AEAT (Inv_Inmueble).
    ''' </summary>
    Public Class Inmueble
        Inherits InvRegistro

        ''' <summary>
        ''' Overrides only the table and prefix. It does not override M_GetIncidencias,
        ''' M_CompruebaGuardar or M_Duplicados, so those are InvRegistro's own.
        ''' </summary>
        Protected Overrides ReadOnly Property P_Tabla As String
            Get
                Return "Inv_Inmueble"
            End Get
        End Property
        Protected Overrides ReadOnly Property P_Prefijo As String
            Get
                Return "imb_"
            End Get
        End Property

        Public Property imb_id As Integer
        Public Property imb_acy_id As Integer
        Public Property imb_inmref As String
        Public Property imb_pencom As Boolean
        Public Property imb_errfor As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            MyBase.New(oData)
        End Sub

        Public Sub New(ByRef oData As BrisaNex.BrisaNex, ByVal oRow As DataRow)
            MyBase.New(oData, oRow)
        End Sub

    End Class

End Namespace
