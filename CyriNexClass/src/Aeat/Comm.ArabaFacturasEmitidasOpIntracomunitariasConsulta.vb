' Queries the Araba tax web service for the issued invoices and intra-community operations of one
' settlement period, and turns each returned record into the program's own invoice objects. Both
' query subs follow the same steps. They build one request with a header version, the holder's NIF
' and name and a period filter, attach the caller's certificate and timeout, and then loop. Each
' pass appends the serialized response to oParam.XmlResponse and converts its records. A full page
' of K_MaxFacturas records triggers another request keyed on the last record. Failures and empty
' results are reported through oParam.errCode and errDescription, and small helpers translate
' service enums to internal ids through lookup tables.
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports LumenWorks.Framework.IO.Csv
Imports Microsoft.VisualBasic.FileIO
Imports CyriNexClass.profileFields

Namespace Aeat
  Partial Public Class ETAeat
    Implements IDisposable

#Region "Comunicaciones Araba"
    Partial Private Class Comm

#Region "Facturas Emitidas"

      ''' <summary>
      ''' Sums the bases of non-subject VAT lines, split by ifv_stn_id: id 1 feeds
      ''' ImportePorArticulos7_14_Otros and id 2 feeds ImporteTAIReglasLocalizacion, and lines with
      ''' any other id are ignored. For example, bases 100 and 50 with id 1 and nothing with id 2
      ''' give only the first amount, formatted from 150. These ids match the ones
      ''' ArabaFactura2FacturaEmitida assigns when reading non-subject service amounts back.
      ''' </summary>
      Private Function ArabaGetFacturaEmitidaIvaNoSujeta(ByRef oFacturaEmitida As Facturas.Emitida, ByVal oIvas As System.Collections.Generic.List(Of Facturas.Emitida.EmitidaIva)) As alvirioArabaServiceFactEmitidas.NoSujetaType
        Dim Result As alvirioArabaServiceFactEmitidas.NoSujetaType, imp1, imp2 As Decimal
        imp1 = oIvas.FindAll(Function(x) Not x.ifv_sujeta AndAlso x.ifv_stn_id = 1).Sum(Function(x) x.ifv_base)
        imp2 = oIvas.FindAll(Function(x) Not x.ifv_sujeta AndAlso x.ifv_stn_id = 2).Sum(Function(x) x.ifv_base)
        ' Nothing is returned when both sums are zero, so the element can be left out of the
        ' request; bases that cancel out, such as 100 and -100, also give Nothing.
        If imp1 <> Decimal.Zero OrElse imp2 <> Decimal.Zero Then
          Result = New alvirioArabaServiceFactEmitidas.NoSujetaType
          If imp1 <> Decimal.Zero Then Result.ImportePorArticulos7_14_Otros = alvirioImporte2String(imp1, False)
          If imp2 <> Decimal.Zero Then Result.ImporteTAIReglasLocalizacion = alvirioImporte2String(imp2, False)
        Else
          Result = Nothing
        End If
        Return Result
      End Function
      ''' <summary>
      ''' Looks up the enum member's name as a code in P_GeoCountry, so the service's country member
      ''' names must match the codes stored there.
      ''' </summary>
      Private Function ArabaEmitidasGetPaisIso(ByVal alvirioPais As alvirioArabaServiceFactEmitidas.CountryType2) As Short
        Return P_GeoCountry.M_GetValue(System.Enum.GetName(GetType(alvirioArabaServiceFactEmitidas.CountryType2), alvirioPais))
      End Function
      ''' <summary>
      ''' Is the inverse of ArabaEmitidasGetPaisIso: it parses the stored code as a member name, and
      ''' Enum.Parse throws when the code is not a member of CountryType2.
      ''' </summary>
      Private Function ArabaEmitidasGetPais(ByVal ge1_id As Short) As alvirioArabaServiceFactEmitidas.CountryType2
        Return CType([Enum].Parse(GetType(alvirioArabaServiceFactEmitidas.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), alvirioArabaServiceFactEmitidas.CountryType2)
      End Function

      ''' <summary>Consultar facturas emitidas (Araba)</summary>
      Private Sub ArabaConsultarFacturasEmitidas(ByRef oParam As ConsultarFacturasEmitidasParams)
        ' Builds the request once and reuses it for every page; only
        ' FiltroConsulta.ClavePaginacion changes between calls.
        Dim peticion As New alvirioArabaServiceFactEmitidas.LRConsultaEmitidasType
        peticion.Cabecera = New alvirioArabaServiceFactEmitidas.CabeceraConsultaAlvirio() With {
          .IDVersionAlvirio = alvirioArabaServiceFactEmitidas.VersionAlvirioType.Item11
        }
        peticion.Cabecera.Titular = New alvirioArabaServiceFactEmitidas.PersonaFisicaJuridicaUnicaESType With
        {
           .NIF = oParam.TitularNif,
          .NombreRazon = oParam.TitularNombre
        }
        peticion.FiltroConsulta = New alvirioArabaServiceFactEmitidas.LRFiltroEmitidasType
        ' The period is cast after subtracting one, so period 1 becomes enum ordinal 0;
        ' TipoPeriodoType's ordinals must follow the period numbering.
        peticion.FiltroConsulta.PeriodoLiquidacion = New alvirioArabaServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion With
        {
          .Ejercicio = oParam.Ejercicio.ToString,
          .Periodo = CType(oParam.Periodo - 1, alvirioArabaServiceFactEmitidas.TipoPeriodoType)
        }
        Dim wsResult As alvirioArabaServiceFactEmitidas.RespuestaConsultaLRFacturasEmitidasType
        Dim service As New alvirioArabaServiceFactEmitidas.alvirioService
        Dim continuar As Boolean, i As Integer

        service.Timeout = P_alvirioTimeOut
        service.ClientCertificates.Add(oParam.cert)
        ' Each page's serialized response is appended, so the string holds several XML documents
        ' in a row, not one document.
        oParam.XmlResponse = String.Empty

        continuar = True
        While continuar
          ' The flag is cleared at the start of each pass and set again only by a full page, so an
          ' exception or a no-data answer ends the loop.
          continuar = False
          i += 1
          ' The page counter is shown in the progress message and also decides when the result
          ' list is created.
          RaiseEvent E_Message(String.Format(ConsultandoFacturasEmitidas, i.ToString("N0")), EventLogEntryType.Information)
          Try
            wsResult = service.ConsultaLRFacturasEmitidas(peticion)
          Catch ex As Exception
            ' GetRespuestaError turns the exception message into the error code and description;
            ' invoices gathered from earlier pages stay in the list.
            wsResult = Nothing
            GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
          End Try
          If wsResult IsNot Nothing Then
            If wsResult.ResultadoConsulta = alvirioArabaServiceFactEmitidas.ResultadoConsultaType.ConDatos Then
              oParam.XmlResponse &= Object2Xml(wsResult)
              ' A page holding exactly K_MaxFacturas records is taken to mean more may follow.
              ' When the total is an exact multiple of that size, the extra request returns no
              ' data and leaves errCode "0" even though invoices were read.
              continuar = wsResult.RegistroRespuestaConsultaLRFacturasEmitidas.Count = K_MaxFacturas
              ' The list is created only on the first page, so if the first answer carries no
              ' data, lstFacturasEmitidas keeps whatever it held before the call.
              If i = 1 Then oParam.lstFacturasEmitidas = New System.Collections.Generic.List(Of Facturas.Emitida)
              For Each alvirioFactura As alvirioArabaServiceFactEmitidas.RegistroRespuestaConsultaEmitidasType In wsResult.RegistroRespuestaConsultaLRFacturasEmitidas
                oParam.lstFacturasEmitidas.Add(ArabaFactura2FacturaEmitida(alvirioFactura, oParam.acy_id))
              Next
              If continuar Then
                ' The next page key is rebuilt from the last converted invoice: its date formatted
                ' with alvirioDateFormat, its number and its issuer NIF. It therefore depends on
                ' the date having parsed in ArabaFactura2FacturaEmitida, and a failed parse yields
                ' DateTime.MinValue here.
                peticion.FiltroConsulta.ClavePaginacion = New alvirioArabaServiceFactEmitidas.IDFacturaExpedidaBCType
                With oParam.lstFacturasEmitidas(oParam.lstFacturasEmitidas.Count - 1)
                  Dim emisorNif As String = .ife_eminif
                  peticion.FiltroConsulta.ClavePaginacion.FechaExpedicionFacturaEmisor = .ife_facdat.ToString(alvirioDateFormat)
                  peticion.FiltroConsulta.ClavePaginacion.NumSerieFacturaEmisor = .ife_eminum
                  peticion.FiltroConsulta.ClavePaginacion.IDEmisorFactura = New alvirioArabaServiceFactEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura With {.NIF = emisorNif}
                End With
              End If
            Else
              ' Code "0" with "Sin datos" marks a no-data answer, whether on the first page or on
              ' a later one.
              oParam.errCode = "0"
              oParam.errDescription = "Sin datos"
            End If
          End If
        End While
      End Sub

      ''' <summary>
      ''' Copies one returned record into a Facturas.Emitida: totals and identifiers, submission and
      ''' reconciliation status, any counterparty mismatch amounts, VAT lines in P_Ivas and the
      ''' counterparty. The issuer country is always set to Spain.
      ''' </summary>
      Private Function ArabaFactura2FacturaEmitida(ByVal oAlvirioFactura As alvirioArabaServiceFactEmitidas.RegistroRespuestaConsultaEmitidasType, ByVal acy_id As Integer) As Facturas.Emitida
        Dim Result As New Facturas.Emitida

        Result.ife_acy_id = acy_id
        Result.ife_factot = alvirioGetValue(oAlvirioFactura.DatosFacturaEmitida.ImporteTotal)
        ' TryParse uses the current culture, not alvirioDateFormat. On failure the field is set to
        ' DateTime.MinValue and no exception is raised.
        DateTime.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, Result.ife_facdat)
        Result.ife_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
        Result.ife_eminif = oAlvirioFactura.IDFactura.IDEmisorFactura.NIF
        Result.ife_ge1_em = SysTipos.GeoCountry.valEspana
        ' These timestamps also go through culture-dependent TryParse and fall back to
        ' DateTime.MinValue.
        DateTime.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, Result.aeatFechaPresentacion)
        DateTime.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, Result.aeatFechaUltimaModificacion)
        Result.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
        Result.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
        ' The registration status is stored as the enum member's name text.
        Result.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString
        Result.aeatContrasteEstado = ArabaGetEstadoContraste(oAlvirioFactura.EstadoFactura.EstadoCuadre)
        DateTime.TryParse(oAlvirioFactura.EstadoFactura.TimestampEstadoCuadre, Result.aeatContrasteFecha)
        Result.aeatCSV = oAlvirioFactura.DatosPresentacion.CSV
        ' Service enum ordinals are shifted up by one to form internal ids, so ordinal 0 becomes
        ' id 1.
        Result.ife_stf_id = CByte(oAlvirioFactura.DatosFacturaEmitida.TipoFactura + 1)
        Result.ife_sto_1 = CByte(oAlvirioFactura.DatosFacturaEmitida.ClaveRegimenEspecialOTrascendencia + 1)
        Result.ife_faccon = oAlvirioFactura.DatosFacturaEmitida.DescripcionOperacion
        DateTime.TryParse(oAlvirioFactura.DatosFacturaEmitida.FechaOperacion, Result.ife_facope)
        If oAlvirioFactura.DatosDescuadreContraparte IsNot Nothing Then
          ' Mismatch amounts are parsed with the invariant culture, so a period is the decimal
          ' separator; a failed parse leaves the field at zero.
          Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.ImporteTotal, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, Result.aeatContrasteImporte)
          Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponible, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, Result.aeatContrasteBase)
          Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponibleISP, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, Result.aeatContrasteBaseIsp)
          Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumCuota, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, Result.aeatContrasteCuota)
          Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumCuotaRecargoEquivalencia, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, Result.aeatContrasteCuotaRecargo)
        End If

        ' P_Ivas is always created, so an invoice with no breakdown ends with an empty list rather
        ' than Nothing.
        Result.P_Ivas = New System.Collections.Generic.List(Of Facturas.Emitida.EmitidaIva)
        Dim desgloseNoSujeta As alvirioArabaServiceFactEmitidas.TipoSinDesgloseType
        Dim desgloseConSujeta As alvirioArabaServiceFactEmitidas.TipoConDesgloseType
        If oAlvirioFactura.DatosFacturaEmitida.TipoDesglose IsNot Nothing Then
          ' TipoDesglose.Item holds either an invoice-level breakdown (TipoSinDesgloseType) or a
          ' breakdown by operation type (TipoConDesgloseType). The two TryCasts decide which
          ' branch runs, and at most one of them can match.
          desgloseNoSujeta = TryCast(oAlvirioFactura.DatosFacturaEmitida.TipoDesglose.Item, alvirioArabaServiceFactEmitidas.TipoSinDesgloseType)
          If desgloseNoSujeta IsNot Nothing Then
            If desgloseNoSujeta.Sujeta IsNot Nothing Then
              If desgloseNoSujeta.Sujeta.NoExenta IsNot Nothing Then
                Dim itemsDesgloseIVAEmitidaType() As alvirioArabaServiceFactEmitidas.DetalleIVAEmitidaType = desgloseNoSujeta.Sujeta.NoExenta.DesgloseIVA, itemDesgloseIVAEmitidaType As alvirioArabaServiceFactEmitidas.DetalleIVAEmitidaType
                Dim i As Integer

                ' Only subject, non-exempt details become lines here, each marked as subject with
                ' ifv_stv_id 0; the exempt and non-subject branches add nothing.
                While i < itemsDesgloseIVAEmitidaType.Length
                  itemDesgloseIVAEmitidaType = itemsDesgloseIVAEmitidaType(i)
                  Dim addIva As New Facturas.Emitida.EmitidaIva
                  Decimal.TryParse(itemDesgloseIVAEmitidaType.BaseImponible, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, addIva.ifv_base)
                  Decimal.TryParse(itemDesgloseIVAEmitidaType.CuotaRepercutida, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, addIva.ifv_cuota)
                  Decimal.TryParse(itemDesgloseIVAEmitidaType.CuotaRecargoEquivalencia, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, addIva.ifv_reccuo)
                  ' The rate and surcharge ids come from GetTipoIva and GetTipoIvaRecargo, which
                  ' take the service's rate text.
                  addIva.ifv_stt_id = GetTipoIva(itemDesgloseIVAEmitidaType.TipoImpositivo)
                  addIva.ifv_stq_id = GetTipoIvaRecargo(itemDesgloseIVAEmitidaType.TipoRecargoEquivalencia)
                  addIva.ifv_sujeta = True
                  addIva.ifv_stv_id = 0
                  Result.P_Ivas.Add(addIva)
                  i += 1
                End While
              ElseIf desgloseNoSujeta.Sujeta.Exenta IsNot Nothing Then
              End If
            ElseIf desgloseNoSujeta.NoSujeta IsNot Nothing Then
            End If
          End If

          desgloseConSujeta = TryCast(oAlvirioFactura.DatosFacturaEmitida.TipoDesglose.Item, alvirioArabaServiceFactEmitidas.TipoConDesgloseType)
          If desgloseConSujeta IsNot Nothing Then
            ' Set to 1 by default and overwritten with 2 when a delivery part exists, so an
            ' invoice with both services and goods ends with 2.
            Result.ife_stg_id = 1
            If desgloseConSujeta.PrestacionServicios IsNot Nothing Then
              If desgloseConSujeta.PrestacionServicios.NoSujeta IsNot Nothing Then
                If Not String.IsNullOrEmpty(desgloseConSujeta.PrestacionServicios.NoSujeta.ImportePorArticulos7_14_Otros) Then
                  Dim baseNoSujeta As Decimal = alvirioGetValue(desgloseConSujeta.PrestacionServicios.NoSujeta.ImportePorArticulos7_14_Otros)
                  ' Builds non-subject service lines with ifv_stv_id 1, ifv_stn_id 1 for the
                  ' articles 7/14 amount and 2 for the localization-rule amount, tax type 1 and
                  ' zero quota. ArabaGetFacturaEmitidaIvaNoSujeta reads these ids back.
                  Result.P_Ivas.Add(ArabaFactura2FacturaEmitidaGetIva(1, False, 1, False, 0, 1, baseNoSujeta, Decimal.Zero, 0, Decimal.Zero))
                End If
                If Not String.IsNullOrEmpty(desgloseConSujeta.PrestacionServicios.NoSujeta.ImporteTAIReglasLocalizacion) Then
                  Dim baseNoSujeta As Decimal = alvirioGetValue(desgloseConSujeta.PrestacionServicios.NoSujeta.ImporteTAIReglasLocalizacion)
                  Result.P_Ivas.Add(ArabaFactura2FacturaEmitidaGetIva(1, False, 2, False, 0, 1, baseNoSujeta, Decimal.Zero, 0, Decimal.Zero))
                End If
              End If

              If desgloseConSujeta.PrestacionServicios.Sujeta IsNot Nothing Then
                If desgloseConSujeta.PrestacionServicios.Sujeta.Exenta IsNot Nothing Then
                  Dim baseExenta As Decimal, stn_id_e As Byte
                  ' The base is summed over every exempt detail; a missing BaseImponible adds
                  ' whatever alvirioGetValue returns for it.
                  For Each discrepancia As alvirioArabaServiceFactEmitidas.DetalleExentaType In desgloseConSujeta.PrestacionServicios.Sujeta.Exenta
                    ' Every exempt detail is folded into one line. For example, bases 100 and 40
                    ' give a base of 140.
                    baseExenta += alvirioGetValue(discrepancia.BaseImponible)
                    ' The cause value is the last specified CausaExencion ordinal plus 4, or zero
                    ' when none is specified; ordinal 1 gives 5.
                    If discrepancia.CausaExencionSpecified Then stn_id_e = CByte(discrepancia.CausaExencion + 4)
                  Next
                  Result.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(1, True, 0, True, stn_id_e, 1, baseExenta, Decimal.Zero, 0, Decimal.Zero))
                End If

                If desgloseConSujeta.PrestacionServicios.Sujeta.NoExenta IsNot Nothing Then
                  ' The non-exempt type id (TipoNoExenta ordinal plus one) is shared by all detail
                  ' lines, while each detail becomes its own line with a rate id looked up from
                  ' P_SysTipoIva by its rate text.
                  Dim base As Decimal, cuota As Decimal, stn_id As Byte = CByte(desgloseConSujeta.PrestacionServicios.Sujeta.NoExenta.TipoNoExenta + 1), ivaId As Byte
                  For Each detalleIvaType As alvirioArabaServiceFactEmitidas.DetalleIVAEmitidaPrestacionType In desgloseConSujeta.PrestacionServicios.Sujeta.NoExenta.DesgloseIVA
                    base = alvirioGetValue(detalleIvaType.BaseImponible)
                    cuota = alvirioGetValue(detalleIvaType.CuotaRepercutida)
                    ivaId = P_SysTipoIva.M_GetValue(detalleIvaType.TipoImpositivo)
                    Result.P_Ivas.Add(ArabaFactura2FacturaEmitidaGetIva(1, True, 0, False, stn_id, ivaId, base, cuota, 0, Decimal.Zero))
                  Next
                End If
              End If
            End If

            If desgloseConSujeta.Entrega IsNot Nothing Then
              ' Goods deliveries mirror the services block, with ifv_stv_id 2 instead of 1.
              Result.ife_stg_id = 2
              If desgloseConSujeta.Entrega.Sujeta IsNot Nothing Then
                If desgloseConSujeta.Entrega.Sujeta.Exenta IsNot Nothing Then
                  Dim baseExenta As Decimal, stn_id_e As Byte
                  ' As with services, the exempt delivery details are summed into one base, and
                  ' the last specified cause plus 4 is kept.
                  For Each discrepancia As alvirioArabaServiceFactEmitidas.DetalleExentaType In desgloseConSujeta.Entrega.Sujeta.Exenta
                    baseExenta += alvirioGetValue(discrepancia.BaseImponible)
                    If discrepancia.CausaExencionSpecified Then stn_id_e = CByte(discrepancia.CausaExencion + 4)
                  Next
                  Result.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(2, True, 0, True, stn_id_e, 1, baseExenta, Decimal.Zero, 0, Decimal.Zero))
                End If

                If desgloseConSujeta.Entrega.Sujeta.NoExenta IsNot Nothing Then
                  ' Each delivery detail gives one line with the shared type id and its own base,
                  ' quota and rate id.
                  Dim stn_id As Byte = CByte(desgloseConSujeta.Entrega.Sujeta.NoExenta.TipoNoExenta + 1), base As Decimal, cuota As Decimal, ivaId As Byte
                  For Each detalleIvaType As alvirioArabaServiceFactEmitidas.DetalleIVAEmitidaType In desgloseConSujeta.Entrega.Sujeta.NoExenta.DesgloseIVA
                    base = alvirioGetValue(detalleIvaType.BaseImponible)
                    cuota = alvirioGetValue(detalleIvaType.CuotaRepercutida)
                    ivaId = P_SysTipoIva.M_GetValue(detalleIvaType.TipoImpositivo)
                    Result.P_Ivas.Add(ArabaFactura2FacturaEmitidaGetIva(2, True, 0, False, stn_id, ivaId, base, cuota, 0, Decimal.Zero))

                  Next
                End If
              End If
            End If
          End If
        End If

        If oAlvirioFactura.DatosFacturaEmitida.Contraparte IsNot Nothing Then
          If oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item IsNot Nothing Then
            ' Compares exact types, so only an IDOtroType takes the foreign branch with its ID,
            ' country and document type; any other Item is read as a plain NIF string and given
            ' Spain as its country.
            If oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item.GetType Is GetType(alvirioArabaServiceFactEmitidas.IDOtroType) Then
              With CType(oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item, alvirioArabaServiceFactEmitidas.IDOtroType)
                Result.ife_recnif = .ID
                Result.ife_ge1_re = ArabaEmitidasGetPaisIso(.CodigoPais)
                Result.ife_std_re = P_SysTipoDoc.M_GetValue(.IDType.ToString)
              End With
            Else
              Result.ife_recnif = CStr(oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item)
              Result.ife_ge1_re = SysTipos.GeoCountry.valEspana
            End If
          End If
          ' The name is copied whenever Contraparte exists, even when Item is Nothing.
          Result.ife_recnom = oAlvirioFactura.DatosFacturaEmitida.Contraparte.NombreRazon
        End If

        Return Result
      End Function
      ''' <summary>
      ''' Builds one VAT line from arguments passed by position (stv, subject, stn, exempt, sts,
      ''' stt, base, quota, stq, surcharge quota), so every caller depends on this order.
      ''' </summary>
      Private Function ArabaFactura2FacturaEmitidaGetIva(ByVal stv_id As Byte, ByVal lSujeto As Boolean, ByVal stn_id As Byte, ByVal lExento As Boolean, ByVal sts_id As Byte, ByVal stt_id As Byte, ByVal base As Decimal, ByVal cuota As Decimal, ByVal stq_id As Byte, ByVal reccuo As Decimal) As Facturas.Emitida.EmitidaIva
        Return New Facturas.Emitida.EmitidaIva() With {
          .ifv_stv_id = stv_id,
          .ifv_sujeta = lSujeto,
          .ifv_stn_id = stn_id,
          .ifv_exenta = lExento,
          .ifv_sts_id = sts_id,
          .ifv_stt_id = stt_id,
          .ifv_base = base,
          .ifv_cuota = cuota,
          .ifv_stq_id = stq_id,
          .ifv_reccuo = reccuo
        }
      End Function
      ''' <summary>
      ''' Looks up the operation type by its enum member name in P_SysTipoOp.
      ''' </summary>
      Private Function ArabaGetTipoOperacion(ByVal TipoOperacion As alvirioArabaServiceFactEmitidas.TipoOperacionSujetaNoExentaType) As Byte
        Return P_SysTipoOp.M_GetValue(TipoOperacion.ToString)
      End Function
      ''' <summary>
      ''' Casts the service value to SysTipos.EstadoCuadre by number, so both enums must share
      ''' ordinals; the result is that member's description text.
      ''' </summary>
      Private Function ArabaGetEstadoContraste(ByVal EstadoContraste As alvirioArabaServiceFactEmitidas.EstadoCuadreType) As String
        Return GetEnumDescription(CType(EstadoContraste, SysTipos.EstadoCuadre))
      End Function
#End Region

#Region "Consulta operaciones intracomunitarias (Araba)"
      ''' <summary>
      ''' Pages through intra-community operations the same way ArabaConsultarFacturasEmitidas pages
      ''' through invoices, with the same full-page rule and the same error and no-data handling.
      ''' </summary>
      Private Sub ArabaConsultarOpIntracom(ByRef oParam As ConsultarOpIntracomParams)
        Dim peticion As New alvirioArabaServiceOpIntracomunitarias.LRConsultaDetOperIntracomunitariasType
        peticion.Cabecera = New alvirioArabaServiceOpIntracomunitarias.CabeceraConsultaAlvirio() With {
          .IDVersionAlvirio = alvirioArabaServiceOpIntracomunitarias.VersionAlvirioType.Item11
        }
        peticion.Cabecera.Titular = New alvirioArabaServiceOpIntracomunitarias.PersonaFisicaJuridicaUnicaESType With
        {
          .NIF = oParam.TitularNif,
          .NombreRazon = oParam.TitularNombre
        }

        peticion.FiltroConsulta = New alvirioArabaServiceOpIntracomunitarias.LRFiltroDetOperIntracomunitariasType With {
          .PeriodoLiquidacion = New alvirioArabaServiceOpIntracomunitarias.RegistroAlvirioPeriodoLiquidacion() With
          {
            .Ejercicio = oParam.Ejercicio.ToString,
            .Periodo = CType(oParam.Periodo - 1, alvirioArabaServiceOpIntracomunitarias.TipoPeriodoType)
          }
       }

        Dim wsResult As alvirioArabaServiceOpIntracomunitarias.RespuestaConsultaLRDetOperIntracomunitariasType
        Dim service As New alvirioArabaServiceOpIntracomunitarias.alvirioService
        Dim continuar As Boolean, i As Integer

        service.Timeout = P_alvirioTimeOut
        service.ClientCertificates.Add(oParam.cert)
        oParam.XmlResponse = String.Empty

        continuar = True
        While continuar
          continuar = False
          i += 1
          RaiseEvent E_Message(String.Format(ConsultandoOpIntracom, i.ToString("N0")), EventLogEntryType.Information)
          Try
            wsResult = service.ConsultaLRDetOperacionIntracomunitaria(peticion)
          Catch ex As Exception
            wsResult = Nothing
            GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
          End Try
          If wsResult IsNot Nothing Then
            If wsResult.ResultadoConsulta = alvirioArabaServiceOpIntracomunitarias.ResultadoConsultaType.ConDatos Then
              oParam.XmlResponse &= Object2Xml(wsResult)
              ' As with invoices, a full page asks for more, and an exact multiple ends with a
              ' no-data answer and errCode "0".
              continuar = wsResult.RegistroRespuestaConsultaLRDetOperIntracomunitarias.Count = K_MaxFacturas
              If i = 1 Then oParam.lstOpIntracom = New System.Collections.Generic.List(Of Facturas.OpIntracomunitaria)

              ' The fiscal year comes from the response's period, not the request, and is passed
              ' to every conversion. CShort sits outside the Try, so a non-numeric value
              ' propagates to the caller.
              Dim nEjercicio As Short = CShort(wsResult.PeriodoLiquidacion.Ejercicio)
              For Each oRegistro As alvirioArabaServiceOpIntracomunitarias.RegistroRespuestaConsultaDetOperIntracomunitariasType In wsResult.RegistroRespuestaConsultaLRDetOperIntracomunitarias
                oParam.lstOpIntracom.Add(ArabaOpIntracom2OpIntracom(oRegistro, oParam.acy_id, nEjercicio))
              Next

              If continuar Then
                ' The next page key is the raw IDFactura of the last returned record, so unlike
                ' the invoice query it does not depend on converted or reparsed values.
                peticion.FiltroConsulta.ClavePaginacion = wsResult.RegistroRespuestaConsultaLRDetOperIntracomunitarias(wsResult.RegistroRespuestaConsultaLRDetOperIntracomunitarias.Count - 1).IDFactura
              End If
            Else
              oParam.errCode = "0"
              oParam.errDescription = "Sin datos"
            End If
          End If
        End While
      End Sub
#End Region

    End Class
#End Region

  End Class
End Namespace
