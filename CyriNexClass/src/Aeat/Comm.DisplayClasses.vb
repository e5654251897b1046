' Defines small sealed holder classes nested in ETAeat.Comm. Each stores key values (NIF strings,
' Short or Integer codes, dates, or a web-service response object), and most also have a method
' that takes one Facturas record and returns True when that record's key fields equal the held
' values, which is the Predicate(Of T) shape. Matchers that need a response keep it in one field
' and read dates or NIFs from a second holder such as ds, ed, eg or ep. Their copy constructors do
' not copy that holder, so it must be assigned before the match runs. Each constructor copies from
' another instance of its own class; given Nothing, it leaves every field at its default. The
' response-based matchers come in pairs, one typed on the alvirioAraba service proxies and one on
' the alvirioBizkaia proxies.
Option Strict Off
Option Explicit On

Imports BrisaNex

Imports System.Data.SqlClient
Imports System.Web.Services.Protocols
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml.Serialization

Imports uch = CyriNexClass.Uch
Imports ET_System

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable


    Private Partial Class Comm

        Partial Friend NotInheritable Class dn
            ''' <summary>
            ''' acf, acg, ach and aci form the four-part key that ack compares against an OpSeguro's
            ''' ios_recnif, ios_ge1_re, ios_year and ios_stu_id, in that order.
            ''' </summary>
            Public acf As String
            Public acg As Short
            Public ach As Short
            Public aci As Short

            ''' <summary>
            ''' Copies all four key values from arg0. A Nothing arg0 leaves acf Nothing and the
            ''' three Short keys at 0, so ack then matches only records whose fields hold those same
            ''' defaults.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.dn)
                If arg0 IsNot Nothing Then
                    acf = arg0.acf
                    acg = arg0.acg
                    ach = arg0.ach
                    aci = arg0.aci
                End If
            End Sub

            ''' <summary>
            ''' Returns True only when all four fields agree. AndAlso stops at the first mismatch,
            ''' so later fields are not read. The string test uses VB's = operator, which does not
            ''' throw when ios_recnif is Nothing. This differs from dp.acq, which matches the same
            ''' key through Equals.
            ''' </summary>
            Friend Function ack(ByVal x As CyriNexClass.Facturas.OpSeguro) As Boolean
                Return x.ios_recnif = acf AndAlso x.ios_ge1_re = acg AndAlso x.ios_year = ach AndAlso x.ios_stu_id = aci
            End Function
        End Class

        Friend NotInheritable Class dp
            Public acl As String
            Public acm As Short
            Public acn As Short
            Public aco As Short
            ''' <summary>
            ''' The constructor does not copy acp, so every copy starts with it Nothing. acq has the
            ''' matching Predicate(Of OpSeguro) signature.
            ''' </summary>
            Public acp As Predicate(Of CyriNexClass.Facturas.OpSeguro)

            ''' <summary>
            ''' Copies the four key fields; acp stays Nothing.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.dp)
                If arg0 IsNot Nothing Then
                    acl = arg0.acl
                    acm = arg0.acm
                    acn = arg0.acn
                    aco = arg0.aco
                End If
            End Sub

            Friend Function acq(ByVal x As CyriNexClass.Facturas.OpSeguro) As Boolean
                ' Same four-field test as dn.ack, but ios_recnif.Equals(acl) is an instance call.
                ' It throws NullReferenceException when the record's ios_recnif is Nothing, and it
                ' returns False when acl is Nothing and the record's value is not.
                Return x.ios_recnif.Equals(acl) AndAlso x.ios_ge1_re = acm AndAlso x.ios_year = acn AndAlso x.ios_stu_id = aco
            End Function
        End Class

        ''' <summary>
        ''' Three-part key for AgenciaViajes records: receiver NIF, code and year, with no fourth
        ''' identifier as in dn.
        ''' </summary>
        Friend NotInheritable Class dq
            Public acr As String
            Public acs As Short
            Public act As Short
            Public acu As Predicate(Of CyriNexClass.Facturas.AgenciaViajes)

            ''' <summary>
            ''' Copies acr, acs and act; acu is left Nothing in the new instance.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.dq)
                If arg0 IsNot Nothing Then
                    acr = arg0.acr
                    acs = arg0.acs
                    act = arg0.act
                End If
            End Sub

            ''' <summary>
            ''' Matches on iav_recnif, iav_ge1_re and iav_year with the = operator. For example,
            ''' with acs 1 and act set to some year, a record with the right NIF and code 1 but the
            ''' previous year returns False at the third test.
            ''' </summary>
            Friend Function acv(ByVal x As CyriNexClass.Facturas.AgenciaViajes) As Boolean
                Return x.iav_recnif = acr AndAlso x.iav_ge1_re = acs AndAlso x.iav_year = act
            End Function
        End Class

        ''' <summary>
        ''' Same three-part AgenciaViajes key as dq, paired with ada, which compares the NIF through
        ''' Equals.
        ''' </summary>
        Friend NotInheritable Class dr
            Public acw As String
            Public acx As Short
            Public acy As Short
            Public acz As Predicate(Of CyriNexClass.Facturas.AgenciaViajes)

            Public Sub New(ByVal arg0 As ETAeat.Comm.dr)
                If arg0 IsNot Nothing Then
                    acw = arg0.acw
                    acx = arg0.acx
                    acy = arg0.acy
                End If
            End Sub

            ''' <summary>
            ''' Throws when the record's iav_recnif is Nothing, because Equals is called on it. The
            ''' Short fields are compared only after the NIF matches.
            ''' </summary>
            Friend Function ada(ByVal x As CyriNexClass.Facturas.AgenciaViajes) As Boolean
                Return x.iav_recnif.Equals(acw) AndAlso x.iav_ge1_re = acx AndAlso x.iav_year = acy
            End Function
        End Class

        ''' <summary>
        ''' Holds the issuer NIF (adb) and invoice date (adc) that du.adh reads through du.adf. It
        ''' has no method of its own.
        ''' </summary>
        Friend NotInheritable Class ds
            Public adb As String
            Public adc As Date

            Public Sub New(ByVal arg0 As ETAeat.Comm.ds)
                If arg0 IsNot Nothing Then
                    adb = arg0.adb
                    adc = arg0.adc
                End If
            End Sub
        End Class

        Friend NotInheritable Class du
            ''' <summary>
            ''' The response whose IDFactura.NumSerieFacturaEmisor supplies the invoice number that
            ''' adh compares.
            ''' </summary>
            Public ade As alvirioArabaServiceBienesInversion.RespuestaBienType
            Public adf As ETAeat.Comm.ds
            Public adg As Predicate(Of CyriNexClass.Facturas.BienInversion)

            ''' <summary>
            ''' Copies only ade. adf and adg stay Nothing, so a copy must have adf assigned before
            ''' adh is called, or the first test throws NullReferenceException.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.du)
                If arg0 IsNot Nothing Then
                    ade = arg0.ade
                End If
            End Sub

            ''' <summary>
            ''' Needs all three to hold: issuer NIF equal to adf.adb, invoice number equal to the
            ''' response's, and ibi_facdat exactly equal to adf.adc. Date equality includes the time
            ''' of day, so two values on the same day with different times do not match.
            ''' </summary>
            Friend Function adh(ByVal x As CyriNexClass.Facturas.BienInversion) As Boolean
                Return x.ibi_eminif.Equals(adf.adb) AndAlso x.ibi_eminum.Equals(ade.IDFactura.NumSerieFacturaEmisor) AndAlso x.ibi_facdat = adf.adc
            End Function
        End Class

        ''' <summary>
        ''' Issuer NIF and invoice date for dw.adn, the baja-response counterpart of ds.
        ''' </summary>
        Friend NotInheritable Class dv
            Public adi As String
            Public adj As Date

            Public Sub New(ByVal arg0 As ETAeat.Comm.dv)
                If arg0 IsNot Nothing Then
                    adi = arg0.adi
                    adj = arg0.adj
                End If
            End Sub
        End Class

        Friend NotInheritable Class dw
            Public adk As alvirioArabaServiceBienesInversion.RespuestaBienBajaType
            Public adl As ETAeat.Comm.dv
            Public adm As Predicate(Of CyriNexClass.Facturas.BienInversion)

            ''' <summary>
            ''' Copies only adk; adl must be set before adn runs.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.dw)
                If arg0 IsNot Nothing Then
                    adk = arg0.adk
                End If
            End Sub

            ''' <summary>
            ''' Same three-part test as du.adh, but the invoice number comes from the
            ''' RespuestaBienBajaType held in adk. If adk or its IDFactura is Nothing, the second
            ''' test throws.
            ''' </summary>
            Friend Function adn(ByVal x As CyriNexClass.Facturas.BienInversion) As Boolean
                Return x.ibi_eminif.Equals(adl.adi) AndAlso x.ibi_eminum.Equals(adk.IDFactura.NumSerieFacturaEmisor) AndAlso x.ibi_facdat = adl.adj
            End Function
        End Class

        Friend NotInheritable Class dx
            ''' <summary>
            ''' ado supplies both the invoice number and the issuer NIF; adp supplies the dates.
            ''' </summary>
            Public ado As alvirioArabaServiceCobroEmitidas.RespuestaExpedidaCobroType
            Public adp As ETAeat.Comm.dy

            ''' <summary>
            ''' Copies only ado; adp stays Nothing and must be assigned before adq.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.dx)
                If arg0 IsNot Nothing Then
                    ado = arg0.ado
                End If
            End Sub

            ''' <summary>
            ''' Reaches each record's P_FacturaEmitida, so it throws if that is Nothing. The last
            ''' test is a strict year comparison: if adp.ads falls in year N, a record presented in
            ''' year N-1 passes, while one presented in year N fails. A presentation date holding
            ''' the Date default (year 1) passes for any ads after year 1.
            ''' </summary>
            Friend Function adq(ByVal x As CyriNexClass.Facturas.CobroEmitida) As Boolean
                Return x.P_FacturaEmitida.ife_eminum = ado.IDFactura.NumSerieFacturaEmisor AndAlso x.P_FacturaEmitida.ife_facdat = adp.adr AndAlso
                        x.P_FacturaEmitida.ife_eminif = ado.IDFactura.IDEmisorFactura.NIF AndAlso x.aeatFechaPresentacion.Year < adp.ads.Year
            End Function
        End Class

        ''' <summary>
        ''' adr is the invoice date matched exactly against ife_facdat; only the Year of ads is
        ''' read, as an exclusive upper bound on the presentation year.
        ''' </summary>
        Friend NotInheritable Class dy
            Public adr As Date
            Public ads As Date

            Public Sub New(ByVal arg0 As ETAeat.Comm.dy)
                If arg0 IsNot Nothing Then
                    adr = arg0.adr
                    ads = arg0.ads
                End If
            End Sub
        End Class

        ''' <summary>
        ''' Three-part key for CobroMetalico records: receiver NIF, code and year.
        ''' </summary>
        Friend NotInheritable Class dz
            Public adt As String
            Public adu As Short
            Public adv As Short
            Public adw As Predicate(Of CyriNexClass.Facturas.CobroMetalico)

            ''' <summary>
            ''' Copies adt, adu and adv; adw is left Nothing.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.dz)
                If arg0 IsNot Nothing Then
                    adt = arg0.adt
                    adu = arg0.adu
                    adv = arg0.adv
                End If
            End Sub

            ''' <summary>
            ''' Uses = on the NIF, so a Nothing icm_recnif does not throw here, unlike ea.aec.
            ''' </summary>
            Friend Function adx(ByVal x As CyriNexClass.Facturas.CobroMetalico) As Boolean
                Return x.icm_recnif = adt AndAlso x.icm_ge1_re = adu AndAlso x.icm_year = adv
            End Function
        End Class

        Friend NotInheritable Class ea
            Public ady As String
            Public adz As Short
            Public aea As Short
            Public aeb As Predicate(Of CyriNexClass.Facturas.CobroMetalico)

            ''' <summary>
            ''' Copies the three key values; aeb is not copied.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.ea)
                If arg0 IsNot Nothing Then
                    ady = arg0.ady
                    adz = arg0.adz
                    aea = arg0.aea
                End If
            End Sub

            ''' <summary>
            ''' Calls Equals on icm_recnif, so that field must not be Nothing on any record passed
            ''' in.
            ''' </summary>
            Friend Function aec(ByVal x As CyriNexClass.Facturas.CobroMetalico) As Boolean
                Return x.icm_recnif.Equals(ady) AndAlso x.icm_ge1_re = adz AndAlso x.icm_year = aea
            End Function
        End Class

        ''' <summary>
        ''' aed is the issuer NIF, aee gives the month and year to match, aef is the code compared
        ''' with ifr_ge1_em, and aeg holds the received-invoice response.
        ''' </summary>
        Friend NotInheritable Class eb
            Public aed As String
            Public aee As Date
            Public aef As Integer
            Public aeg As ETAeat.Comm.ed

            ''' <summary>
            ''' Copies aed, aee and aef; aeg stays Nothing, so aeh throws once it reaches the
            ''' invoice-number test unless aeg and aeg.aei are assigned.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.eb)
                If arg0 IsNot Nothing Then
                    aed = arg0.aed
                    aee = arg0.aee
                    aef = arg0.aef
                End If
            End Sub

            ''' <summary>
            ''' Only the year and month of aee are compared, never the day. Any ifr_facdex in the
            ''' same month and year matches; the same month in another year fails. The invoice
            ''' number comes from the response, and ifr_ge1_em must equal aef.
            ''' </summary>
            Friend Function aeh(ByVal x As CyriNexClass.Facturas.Recibida) As Boolean
                Return x.ifr_eminif.Equals(aed) _
                    And x.ifr_facdex.Year = aee.Year AndAlso x.ifr_facdex.Month = aee.Month _
                    AndAlso x.ifr_eminum.Equals(aeg.aei.IDFactura.NumSerieFacturaEmisor) AndAlso
                    x.ifr_ge1_em = aef
            End Function
        End Class

        ''' <summary>
        ''' Wraps a RespuestaRecibidaType so eb can reach it through aeg.aei.
        ''' </summary>
        Friend NotInheritable Class ed
            Public aei As alvirioArabaServiceFactRecibidas.RespuestaRecibidaType

            Public Sub New(ByVal arg0 As ETAeat.Comm.ed)
                If arg0 IsNot Nothing Then
                    aei = arg0.aei
                End If
            End Sub
        End Class

        ''' <summary>
        ''' Key for received-invoice baja matches: issuer NIF aej, code aek, and ael for the
        ''' response; no date is used.
        ''' </summary>
        Friend NotInheritable Class ee
            Public aej As String
            Public aek As Integer
            Public ael As ETAeat.Comm.ef

            ''' <summary>
            ''' Copies aej and aek; ael stays Nothing and must be set before aem.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.ee)
                If arg0 IsNot Nothing Then
                    aej = arg0.aej
                    aek = arg0.aek
                End If
            End Sub

            ''' <summary>
            ''' Matches on NIF, code and invoice number only. Two received invoices from the same
            ''' issuer with the same number and code, but different dates, both return True.
            ''' </summary>
            Friend Function aem(ByVal x As CyriNexClass.Facturas.Recibida) As Boolean
                Return x.ifr_eminif.Equals(aej) AndAlso x.ifr_ge1_em = aek AndAlso
                        x.ifr_eminum.Equals(ael.aen.IDFactura.NumSerieFacturaEmisor)
            End Function
        End Class

        ''' <summary>
        ''' Wraps the RespuestaRecibidaBajaType read by ee.aem.
        ''' </summary>
        Friend NotInheritable Class ef
            Public aen As alvirioArabaServiceFactRecibidas.RespuestaRecibidaBajaType

            Public Sub New(ByVal arg0 As ETAeat.Comm.ef)
                If arg0 IsNot Nothing Then
                    aen = arg0.aen
                End If
            End Sub
        End Class

        ''' <summary>
        ''' Wraps the issued-invoice response from which eh.aes takes both the issuer NIF and the
        ''' invoice number.
        ''' </summary>
        Friend NotInheritable Class eg
            Public aeo As alvirioArabaServiceFactEmitidas.RespuestaExpedidaType

            Public Sub New(ByVal arg0 As ETAeat.Comm.eg)
                If arg0 IsNot Nothing Then
                    aeo = arg0.aeo
                End If
            End Sub
        End Class

        ''' <summary>
        ''' aep is compared with ife_ge1_em, aeq supplies the month and year, and aer holds the
        ''' response.
        ''' </summary>
        Friend NotInheritable Class eh
            Public aep As Integer
            Public aeq As Date
            Public aer As ETAeat.Comm.eg

            ''' <summary>
            ''' Copies aep and aeq; aer is not copied and must be set before aes.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.eh)
                If arg0 IsNot Nothing Then
                    aep = arg0.aep
                    aeq = arg0.aeq
                End If
            End Sub

            ''' <summary>
            ''' The issuer NIF is read from the response's IDFactura.IDEmisorFactura, not from a
            ''' stored field. The date test covers a whole month: year and month must agree, the day
            ''' is ignored.
            ''' </summary>
            Friend Function aes(ByVal x As CyriNexClass.Facturas.Emitida) As Boolean
                Return x.ife_eminif.Equals(aer.aeo.IDFactura.IDEmisorFactura.NIF) _
                    AndAlso x.ife_ge1_em = aep AndAlso _
                    x.ife_facdat.Year = aeq.Year AndAlso x.ife_facdat.Month = aeq.Month AndAlso _
                    x.ife_eminum.Equals(aer.aeo.IDFactura.NumSerieFacturaEmisor)
            End Function
        End Class

        ''' <summary>
        ''' Wraps the RespuestaExpedidaBajaType read by ej.aex.
        ''' </summary>
        Friend NotInheritable Class ei
            Public aet As alvirioArabaServiceFactEmitidas.RespuestaExpedidaBajaType

            Public Sub New(ByVal arg0 As ETAeat.Comm.ei)
                If arg0 IsNot Nothing Then
                    aet = arg0.aet
                End If
            End Sub
        End Class

        ''' <summary>
        ''' Same layout as eh, but aev is matched as a whole Date.
        ''' </summary>
        Friend NotInheritable Class ej
            Public aeu As Integer
            Public aev As Date
            Public aew As ETAeat.Comm.ei

            ''' <summary>
            ''' Copies aeu and aev; aew stays Nothing until assigned.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.ej)
                If arg0 IsNot Nothing Then
                    aeu = arg0.aeu
                    aev = arg0.aev
                End If
            End Sub

            ''' <summary>
            ''' Unlike eh.aes, ife_facdat must equal aev exactly, including time, so a record
            ''' elsewhere in the same month does not match.
            ''' </summary>
            Friend Function aex(ByVal x As CyriNexClass.Facturas.Emitida) As Boolean
                Return x.ife_eminif.Equals(aew.aet.IDFactura.IDEmisorFactura.NIF) _
                    AndAlso x.ife_ge1_em = aeu AndAlso _
                    x.ife_facdat = aev AndAlso _
                    x.ife_eminum.Equals(aew.aet.IDFactura.NumSerieFacturaEmisor)
            End Function
        End Class

        ''' <summary>
        ''' Issuer NIF and invoice date read by el.afd through afb.
        ''' </summary>
        Friend NotInheritable Class ek
            Public aey As String
            Public aez As Date

            Public Sub New(ByVal arg0 As ETAeat.Comm.ek)
                If arg0 IsNot Nothing Then
                    aey = arg0.aey
                    aez = arg0.aez
                End If
            End Sub
        End Class

        ''' <summary>
        ''' afa supplies the invoice number; afb, which the constructor does not copy, supplies the
        ''' NIF and date.
        ''' </summary>
        Friend NotInheritable Class el
            Public afa As alvirioArabaServiceOpIntracomunitarias.RespuestaComunitariaType
            Public afb As ETAeat.Comm.ek
            Public afc As Predicate(Of CyriNexClass.Facturas.OpIntracomunitaria)

            Public Sub New(ByVal arg0 As ETAeat.Comm.el)
                If arg0 IsNot Nothing Then
                    afa = arg0.afa
                End If
            End Sub

            ''' <summary>
            ''' Calls Equals on iop_eminif and iop_eminum, so neither may be Nothing on a record.
            ''' iop_facdat must equal afb.aez exactly.
            ''' </summary>
            Friend Function afd(ByVal x As CyriNexClass.Facturas.OpIntracomunitaria) As Boolean
                Return x.iop_eminif.Equals(afb.aey) AndAlso
                    x.iop_eminum.Equals(afa.IDFactura.NumSerieFacturaEmisor) AndAlso
                    x.iop_facdat = afb.aez
            End Function
        End Class

        ''' <summary>
        ''' Issuer NIF and invoice date for en.afj.
        ''' </summary>
        Friend NotInheritable Class em
            Public afe As String
            Public aff As Date

            Public Sub New(ByVal arg0 As ETAeat.Comm.em)
                If arg0 IsNot Nothing Then
                    afe = arg0.afe
                    aff = arg0.aff
                End If
            End Sub
        End Class

        ''' <summary>
        ''' Baja counterpart of el: afg is the RespuestaComunitariaBajaType and afh must be assigned
        ''' before afj runs.
        ''' </summary>
        Friend NotInheritable Class en
            Public afg As alvirioArabaServiceOpIntracomunitarias.RespuestaComunitariaBajaType
            Public afh As ETAeat.Comm.em
            Public afi As Predicate(Of CyriNexClass.Facturas.OpIntracomunitaria)

            Public Sub New(ByVal arg0 As ETAeat.Comm.en)
                If arg0 IsNot Nothing Then
                    afg = arg0.afg
                End If
            End Sub

            ''' <summary>
            ''' Same three tests as el.afd, with the invoice number taken from afg.IDFactura.
            ''' </summary>
            Friend Function afj(ByVal x As CyriNexClass.Facturas.OpIntracomunitaria) As Boolean
                Return x.iop_eminif.Equals(afh.afe) AndAlso
                    x.iop_eminum.Equals(afg.IDFactura.NumSerieFacturaEmisor) AndAlso
                    x.iop_facdat = afh.aff
            End Function
        End Class

        ''' <summary>
        ''' afk supplies only the invoice number. The invoice date, issuer NIF and presentation-year
        ''' bound come from afl.
        ''' </summary>
        Friend NotInheritable Class eo
            Public afk As alvirioArabaServicePagoRecibidas.RespuestaRecibidaPagoType
            Public afl As ETAeat.Comm.ep

            ''' <summary>
            ''' Copies only afk; afl stays Nothing and must be set before afm.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.eo)
                If arg0 IsNot Nothing Then
                    afk = arg0.afk
                End If
            End Sub

            ''' <summary>
            ''' Unlike dx.adq, the issuer NIF here comes from afl.afo, not from the response. The
            ''' presentation test is strict, as in dx: for afl.afp in year N, only records presented
            ''' in years before N match.
            ''' </summary>
            Friend Function afm(ByVal x As CyriNexClass.Facturas.PagoRecibida) As Boolean
                Return x.P_FacturaRecibida.ifr_eminum = afk.IDFactura.NumSerieFacturaEmisor AndAlso
                                                x.P_FacturaRecibida.ifr_facdex = afl.afn AndAlso
                                                x.P_FacturaRecibida.ifr_eminif = afl.afo AndAlso
                                                x.aeatFechaPresentacion.Year < afl.afp.Year
            End Function
        End Class

        ''' <summary>
        ''' afn is matched exactly against ifr_facdex, afo against ifr_eminif, and only the Year of
        ''' afp is read.
        ''' </summary>
        Friend NotInheritable Class ep
            Public afn As Date
            Public afo As String
            Public afp As Date

            Public Sub New(ByVal arg0 As ETAeat.Comm.ep)
                If arg0 IsNot Nothing Then
                    afn = arg0.afn
                    afo = arg0.afo
                    afp = arg0.afp
                End If
            End Sub
        End Class

        ''' <summary>
        ''' Three-part OpSeguro key without the ios_stu_id term used by dn.
        ''' </summary>
        Friend NotInheritable Class eq
            Public afq As String
            Public afr As Short
            Public afs As Short
            Public aft As Predicate(Of CyriNexClass.Facturas.OpSeguro)

            ''' <summary>
            ''' Copies afq, afr and afs; aft is left Nothing.
            ''' </summary>
            Public Sub New(ByVal arg0 As ETAeat.Comm.eq)
                If arg0 IsNot Nothing Then
                    afq = arg0.afq
                    afr = arg0.afr
                    afs = arg0.afs
                End If
            End Sub

            ''' <summary>
            ''' Because ios_stu_id is not tested, every OpSeguro sharing NIF, code and year returns
            ''' True, whatever its fourth identifier.
            ''' </summary>
            Friend Function afu(ByVal x As CyriNexClass.Facturas.OpSeguro) As Boolean
                Return x.ios_recnif = afq AndAlso x.ios_ge1_re = afr AndAlso x.ios_year = afs
            End Function
        End Class

        ''' <summary>
        ''' Same key as eq, paired with an Equals-based NIF test.
        ''' </summary>
        Friend NotInheritable Class er
            Public afv As String
            Public afw As Short
            Public afx As Short
            Public afy As Predicate(Of CyriNexClass.Facturas.OpSeguro)

            Public Sub New(ByVal arg0 As ETAeat.Comm.er)
                If arg0 IsNot Nothing Then
                    afv = arg0.afv
                    afw = arg0.afw
                    afx = arg0.afx
                End If
            End Sub

            ''' <summary>
            ''' Throws when ios_recnif is Nothing; otherwise it gives the same result as eq.afu for
            ''' equal strings.
            ''' </summary>
            Friend Function afz(ByVal x As CyriNexClass.Facturas.OpSeguro) As Boolean
                Return x.ios_recnif.Equals(afv) AndAlso x.ios_ge1_re = afw AndAlso x.ios_year = afx
            End Function
        End Class

        ''' <summary>
        ''' AgenciaViajes key with the same fields and test as dq.
        ''' </summary>
        Friend NotInheritable Class es
            Public aga As String
            Public agb As Short
            Public agc As Short
            Public agd As Predicate(Of CyriNexClass.Facturas.AgenciaViajes)

            Public Sub New(ByVal arg0 As ETAeat.Comm.es)
                If arg0 IsNot Nothing Then
                    aga = arg0.aga
                    agb = arg0.agb
                    agc = arg0.agc
                End If
            End Sub

            ''' <summary>
            ''' Compares with the = operator, so a Nothing iav_recnif does not throw.
            ''' </summary>
            Friend Function age(ByVal x As CyriNexClass.Facturas.AgenciaViajes) As Boolean
                Return x.iav_recnif = aga AndAlso x.iav_ge1_re = agb AndAlso x.iav_year = agc
            End Function
        End Class

        ''' <summary>
        ''' AgenciaViajes key with the same fields and test as dr.
        ''' </summary>
        Friend NotInheritable Class et
            Public agf As String
            Public agg As Short
            Public agh As Short
            Public agi As Predicate(Of CyriNexClass.Facturas.AgenciaViajes)

            Public Sub New(ByVal arg0 As ETAeat.Comm.et)
                If arg0 IsNot Nothing Then
                    agf = arg0.agf
                    agg = arg0.agg
                    agh = arg0.agh
                End If
            End Sub

            ''' <summary>
            ''' Calls Equals on iav_recnif, which must therefore be set on each record.
            ''' </summary>
            Friend Function agj(ByVal x As CyriNexClass.Facturas.AgenciaViajes) As Boolean
                Return x.iav_recnif.Equals(agf) AndAlso x.iav_ge1_re = agg AndAlso x.iav_year = agh
            End Function
        End Class

        ''' <summary>
        ''' Issuer NIF and invoice date read by ew.agp through agn.
        ''' </summary>
        Friend NotInheritable Class ev
            Public agk As String
            Public agl As Date

            Public Sub New(ByVal arg0 As ETAeat.Comm.ev)
                If arg0 IsNot Nothing Then
                    agk = arg0.agk
                    agl = arg0.agl
                End If
            End Sub
        End Class

        ''' <summary>
        ''' This is the alvirioBizkaiaServiceBienesInversion form of du. agn is not copied and must be
        ''' set before agp runs.
        ''' </summary>
        Friend NotInheritable Class ew
            Public agm As alvirioBizkaiaServiceBienesInversion.RespuestaBienType
            Public agn As ETAeat.Comm.ev
            Public ago As Predicate(Of CyriNexClass.Facturas.BienInversion)

            Public Sub New(ByVal arg0 As ETAeat.Comm.ew)
                If arg0 IsNot Nothing Then
                    agm = arg0.agm
                End If
            End Sub

            Friend Function agp(ByVal x As CyriNexClass.Facturas.BienInversion) As Boolean
                ' The Date test is exact, including time of day. The invoice number is reached
                ' through agm.IDFactura, so a response without IDFactura throws.
                Return x.ibi_eminif.Equals(agn.agk) AndAlso x.ibi_eminum.Equals(agm.IDFactura.NumSerieFacturaEmisor) AndAlso x.ibi_facdat = agn.agl
            End Function
        End Class

        ''' <summary>
        ''' Issuer NIF and invoice date read by ey.agv through agt.
        ''' </summary>
        Friend NotInheritable Class ex
            Public agq As String
            Public agr As Date

            Public Sub New(ByVal arg0 As ETAeat.Comm.ex)
                If arg0 IsNot Nothing Then
                    agq = arg0.agq
                    agr = arg0.agr
                End If
            End Sub
        End Class

        ''' <summary>
        ''' This is the alvirioBizkaiaServiceBienesInversion form of dw. agt must be assigned before agv
        ''' runs.
        ''' </summary>
        Friend NotInheritable Class ey
            Public ags As alvirioBizkaiaServiceBienesInversion.RespuestaBienBajaType
            Public agt As ETAeat.Comm.ex
            Public agu As Predicate(Of CyriNexClass.Facturas.BienInversion)

            Public Sub New(ByVal arg0 As ETAeat.Comm.ey)
                If arg0 IsNot Nothing Then
                    ags = arg0.ags
                End If
            End Sub

            Friend Function agv(ByVal x As CyriNexClass.Facturas.BienInversion) As Boolean
                ' Same tests as ew.agp, with the invoice number read from the baja response ags.
                Return x.ibi_eminif.Equals(agt.agq) AndAlso x.ibi_eminum.Equals(ags.IDFactura.NumSerieFacturaEmisor) AndAlso x.ibi_facdat = agt.agr
            End Function
        End Class

        ''' <summary>
        ''' This is the alvirioBizkaiaServiceCobroEmitidas form of dx. agx is not copied and must be set
        ''' before agy runs.
        ''' </summary>
        Friend NotInheritable Class ez
            Public agw As alvirioBizkaiaServiceCobroEmitidas.RespuestaExpedidaCobroType
            Public agx As ETAeat.Comm.fa

            Public Sub New(ByVal arg0 As ETAeat.Comm.ez)
                If arg0 IsNot Nothing Then
                    agw = arg0.agw
                End If
            End Sub

            ''' <summary>
            ''' As in dx.adq, both the invoice number and the NIF come from the response. A record
            ''' passes only if its presentation year is strictly below agx.aha's year.
            ''' </summary>
            Friend Function agy(ByVal x As CyriNexClass.Facturas.CobroEmitida) As Boolean
                Return x.P_FacturaEmitida.ife_eminum = agw.IDFactura.NumSerieFacturaEmisor AndAlso
                        x.P_FacturaEmitida.ife_facdat = agx.agz AndAlso
                        x.P_FacturaEmitida.ife_eminif = agw.IDFactura.IDEmisorFactura.NIF AndAlso
                        x.aeatFechaPresentacion.Year < agx.aha.Year
            End Function
        End Class

        ''' <summary>
        ''' agz is the exact invoice date, and aha gives the exclusive upper bound on the
        ''' presentation year used by ez.agy.
        ''' </summary>
        Friend NotInheritable Class fa
            Public agz As Date
            Public aha As Date

            Public Sub New(ByVal arg0 As ETAeat.Comm.fa)
                If arg0 IsNot Nothing Then
                    agz = arg0.agz
                    aha = arg0.aha
                End If
            End Sub
        End Class

        ''' <summary>
        ''' CobroMetalico key with the same fields and test as dz.
        ''' </summary>
        Friend NotInheritable Class fb
            Public ahb As String
            Public ahc As Short
            Public ahd As Short
            Public ahe As Predicate(Of CyriNexClass.Facturas.CobroMetalico)

            Public Sub New(ByVal arg0 As ETAeat.Comm.fb)
                If arg0 IsNot Nothing Then
                    ahb = arg0.ahb
                    ahc = arg0.ahc
                    ahd = arg0.ahd
                End If
            End Sub

            ''' <summary>
            ''' Uses = on icm_recnif, so a Nothing value on the record does not throw.
            ''' </summary>
            Friend Function ahf(ByVal x As CyriNexClass.Facturas.CobroMetalico) As Boolean
                Return x.icm_recnif = ahb AndAlso x.icm_ge1_re = ahc AndAlso x.icm_year = ahd
            End Function
        End Class

        ''' <summary>
        ''' CobroMetalico key with the same fields and test as ea.
        ''' </summary>
        Friend NotInheritable Class fc
            Public ahg As String
            Public ahh As Short
            Public ahi As Short
            Public ahj As Predicate(Of CyriNexClass.Facturas.CobroMetalico)

            Public Sub New(ByVal arg0 As ETAeat.Comm.fc)
                If arg0 IsNot Nothing Then
                    ahg = arg0.ahg
                    ahh = arg0.ahh
                    ahi = arg0.ahi
                End If
            End Sub

            ''' <summary>
            ''' Calls Equals on icm_recnif, so it throws when the record's value is Nothing.
            ''' </summary>
            Friend Function ahk(ByVal x As CyriNexClass.Facturas.CobroMetalico) As Boolean
                Return x.icm_recnif.Equals(ahg) AndAlso x.icm_ge1_re = ahh AndAlso x.icm_year = ahi
            End Function
        End Class

        ''' <summary>
        ''' This is the alvirioBizkaiaServiceFactRecibidas form of eb. aho is not copied and must be
        ''' assigned before ahp runs.
        ''' </summary>
        Friend NotInheritable Class fd
            Public ahl As String
            Public ahm As Date
            ''' <summary>
            ''' ahn is compared with ifr_ge1_em and ahm supplies only the year and month.
            ''' </summary>
            Public ahn As Integer
            Public aho As ETAeat.Comm.fe

            Public Sub New(ByVal arg0 As ETAeat.Comm.fd)
                If arg0 IsNot Nothing Then
                    ahl = arg0.ahl
                    ahm = arg0.ahm
                    ahn = arg0.ahn
                End If
            End Sub

            ''' <summary>
            ''' A record dated anywhere in the month and year of ahm matches on the date terms. The
            ''' invoice number comes from aho.ahq, which must be non-Nothing when evaluation reaches
            ''' that term.
            ''' </summary>
            Friend Function ahp(ByVal x As CyriNexClass.Facturas.Recibida) As Boolean
                Return x.ifr_eminif.Equals(ahl) _
                    And x.ifr_facdex.Year = ahm.Year AndAlso x.ifr_facdex.Month = ahm.Month _
                    AndAlso x.ifr_eminum.Equals(aho.ahq.IDFactura.NumSerieFacturaEmisor) AndAlso
                    x.ifr_ge1_em = ahn
            End Function
        End Class

        ''' <summary>
        ''' Wraps the Bizkaia RespuestaRecibidaType that fd.ahp reads through aho.
        ''' </summary>
        Friend NotInheritable Class fe
            Public ahq As alvirioBizkaiaServiceFactRecibidas.RespuestaRecibidaType

            Public Sub New(ByVal arg0 As ETAeat.Comm.fe)
                If arg0 IsNot Nothing Then
                    ahq = arg0.ahq
                End If
            End Sub
        End Class

        ''' <summary>
        ''' This is the alvirioBizkaiaServiceFactRecibidas form of ee, with no date in the key. aht must
        ''' be set before ahu runs.
        ''' </summary>
        Friend NotInheritable Class ff
            Public ahr As String
            Public ahs As Integer
            Public aht As ETAeat.Comm.fg

            Public Sub New(ByVal arg0 As ETAeat.Comm.ff)
                If arg0 IsNot Nothing Then
                    ahr = arg0.ahr
                    ahs = arg0.ahs
                End If
            End Sub

            Friend Function ahu(ByVal x As CyriNexClass.Facturas.Recibida) As Boolean
                ' Matches issuer NIF, code and invoice number; received invoices that differ only
                ' in date all return True.
                Return x.ifr_eminif.Equals(ahr) AndAlso x.ifr_ge1_em = ahs AndAlso
                        x.ifr_eminum.Equals(aht.ahv.IDFactura.NumSerieFacturaEmisor)
            End Function
        End Class

        ''' <summary>
        ''' Wraps the Bizkaia RespuestaRecibidaBajaType read by ff.ahu.
        ''' </summary>
        Friend NotInheritable Class fg
            Public ahv As alvirioBizkaiaServiceFactRecibidas.RespuestaRecibidaBajaType

            Public Sub New(ByVal arg0 As ETAeat.Comm.fg)
                If arg0 IsNot Nothing Then
                    ahv = arg0.ahv
                End If
            End Sub
        End Class

        ''' <summary>
        ''' Wraps the Bizkaia issued-invoice response that supplies fi.aia's NIF and invoice number.
        ''' </summary>
        Friend NotInheritable Class fh
            Public ahw As alvirioBizkaiaServiceFactEmitidas.RespuestaExpedidaType

            Public Sub New(ByVal arg0 As ETAeat.Comm.fh)
                If arg0 IsNot Nothing Then
                    ahw = arg0.ahw
                End If
            End Sub
        End Class

        ''' <summary>
        ''' This is the alvirioBizkaiaServiceFactEmitidas form of eh. ahz is not copied and must be set
        ''' before aia runs.
        ''' </summary>
        Friend NotInheritable Class fi
            Public ahx As Integer
            Public ahy As Date
            Public ahz As ETAeat.Comm.fh

            Public Sub New(ByVal arg0 As ETAeat.Comm.fi)
                If arg0 IsNot Nothing Then
                    ahx = arg0.ahx
                    ahy = arg0.ahy
                End If
            End Sub

            Friend Function aia(ByVal x As CyriNexClass.Facturas.Emitida) As Boolean
                ' Year and month of ife_facdat must equal those of ahy; the day is not compared.
                Return x.ife_eminif.Equals(ahz.ahw.IDFactura.IDEmisorFactura.NIF) _
                    AndAlso x.ife_ge1_em = ahx AndAlso _
                    x.ife_facdat.Year = ahy.Year AndAlso x.ife_facdat.Month = ahy.Month AndAlso _
                    x.ife_eminum.Equals(ahz.ahw.IDFactura.NumSerieFacturaEmisor)
            End Function
        End Class

        ''' <summary>
        ''' Wraps the Bizkaia issued-invoice baja response read by fk.aif.
        ''' </summary>
        Friend NotInheritable Class fj
            Public aib As alvirioBizkaiaServiceFactEmitidas.RespuestaExpedidaBajaType

            Public Sub New(ByVal arg0 As ETAeat.Comm.fj)
                If arg0 IsNot Nothing Then
                    aib = arg0.aib
                End If
            End Sub
        End Class

        ''' <summary>
        ''' This is the alvirioBizkaiaServiceFactEmitidas form of ej. aie is not copied and must be set
        ''' before aif runs.
        ''' </summary>
        Friend NotInheritable Class fk
            Public aic As Integer
            Public aid As Date
            Public aie As ETAeat.Comm.fj

            Public Sub New(ByVal arg0 As ETAeat.Comm.fk)
                If arg0 IsNot Nothing Then
                    aic = arg0.aic
                    aid = arg0.aid
                End If
            End Sub

            Friend Function aif(ByVal x As CyriNexClass.Facturas.Emitida) As Boolean
                ' ife_facdat must equal aid exactly, unlike the month-level test in fi.aia.
                Return x.ife_eminif.Equals(aie.aib.IDFactura.IDEmisorFactura.NIF) _
                    AndAlso x.ife_ge1_em = aic AndAlso _
                    x.ife_facdat = aid AndAlso x.ife_eminum.Equals(aie.aib.IDFactura.NumSerieFacturaEmisor)
            End Function
        End Class

        ''' <summary>
        ''' Issuer NIF and invoice date read by fm.ail through aij.
        ''' </summary>
        Friend NotInheritable Class fl
            Public aig As String
            Public aih As Date

            Public Sub New(ByVal arg0 As ETAeat.Comm.fl)
                If arg0 IsNot Nothing Then
                    aig = arg0.aig
                    aih = arg0.aih
                End If
            End Sub
        End Class

        ''' <summary>
        ''' This is the alvirioBizkaiaServiceOpIntracomunitarias form of el. aij must be assigned before
        ''' ail runs.
        ''' </summary>
        Friend NotInheritable Class fm
            Public aii As alvirioBizkaiaServiceOpIntracomunitarias.RespuestaComunitariaType
            Public aij As ETAeat.Comm.fl
            Public aik As Predicate(Of CyriNexClass.Facturas.OpIntracomunitaria)

            Public Sub New(ByVal arg0 As ETAeat.Comm.fm)
                If arg0 IsNot Nothing Then
                    aii = arg0.aii
                End If
            End Sub

            Friend Function ail(ByVal x As CyriNexClass.Facturas.OpIntracomunitaria) As Boolean
                ' Calls Equals on the record's NIF and number, so both must be set. The invoice
                ' number comes from aii.IDFactura.
                Return x.iop_eminif.Equals(aij.aig) AndAlso
                    x.iop_eminum.Equals(aii.IDFactura.NumSerieFacturaEmisor) AndAlso
                    x.iop_facdat = aij.aih
            End Function
        End Class

        ''' <summary>
        ''' Issuer NIF and invoice date read by fo.air through aip.
        ''' </summary>
        Friend NotInheritable Class fn
            Public aim As String
            Public ain As Date

            Public Sub New(ByVal arg0 As ETAeat.Comm.fn)
                If arg0 IsNot Nothing Then
                    aim = arg0.aim
                    ain = arg0.ain
                End If
            End Sub
        End Class

        ''' <summary>
        ''' This is the alvirioBizkaiaServiceOpIntracomunitarias form of en. aip must be assigned before
        ''' air runs.
        ''' </summary>
        Friend NotInheritable Class fo
            Public aio As alvirioBizkaiaServiceOpIntracomunitarias.RespuestaComunitariaBajaType
            Public aip As ETAeat.Comm.fn
            Public aiq As Predicate(Of CyriNexClass.Facturas.OpIntracomunitaria)

            Public Sub New(ByVal arg0 As ETAeat.Comm.fo)
                If arg0 IsNot Nothing Then
                    aio = arg0.aio
                End If
            End Sub

            Friend Function air(ByVal x As CyriNexClass.Facturas.OpIntracomunitaria) As Boolean
                ' Same three tests as fm.ail, with the invoice number taken from the baja response
                ' aio.
                Return x.iop_eminif.Equals(aip.aim) AndAlso
                    x.iop_eminum.Equals(aio.IDFactura.NumSerieFacturaEmisor) AndAlso
                    x.iop_facdat = aip.ain
            End Function
        End Class

        ''' <summary>
        ''' This is the alvirioBizkaiaServicePagoRecibidas form of eo. ait is not copied and must be set
        ''' before aiu runs.
        ''' </summary>
        Friend NotInheritable Class fp
            Public ais As alvirioBizkaiaServicePagoRecibidas.RespuestaRecibidaPagoType
            ''' <summary>
            ''' Holds the invoice date (aiv), issuer NIF (aiw) and presentation-year bound (aix)
            ''' that aiu compares.
            ''' </summary>
            Public ait As ETAeat.Comm.fq

            Public Sub New(ByVal arg0 As ETAeat.Comm.fp)
                If arg0 IsNot Nothing Then
                    ais = arg0.ais
                End If
            End Sub

            ''' <summary>
            ''' Throws if a record's P_FacturaRecibida is Nothing. With ait.aix in year N, a payment
            ''' presented in year N or later returns False even when the invoice number, date and
            ''' NIF all match.
            ''' </summary>
            Friend Function aiu(ByVal x As CyriNexClass.Facturas.PagoRecibida) As Boolean
                Return x.P_FacturaRecibida.ifr_eminum = ais.IDFactura.NumSerieFacturaEmisor AndAlso
                                                x.P_FacturaRecibida.ifr_facdex = ait.aiv AndAlso
                                                x.P_FacturaRecibida.ifr_eminif = ait.aiw AndAlso
                                                x.aeatFechaPresentacion.Year < ait.aix.Year
            End Function
        End Class

    End Class

#Region "Dispose"

#End Region
End Class
End Namespace
