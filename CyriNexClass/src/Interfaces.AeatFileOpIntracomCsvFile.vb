' Converts SOAP-wrapped XML submissions into lists of Facturas records. For CSV imports it picks a
' separator and a processing routine, then maps column headers to field positions. For XML, each
' Procesa…AltaModif routine collapses spaces and strips "sum:"/"sum1:" prefixes; RemoveSoapEnv
' cuts the text down to the body content, an AddNamespaces variant inserts namespace declarations
' into tags, and ConvertFromXml deserializes. A per-record converter then fills
' lstFacturasIntracom or lstCobrosMetalico, taking each record id from the current list count, so
' each list is reset before conversion and filled in document order. CsvFile.M_Start loads the
' connection, company data and master data before dispatching on the file name, and GetNewReader
' pairs a CsvReader with a structure whose fields receive column indexes. Failures are reported
' through P_HayError and NewMessage rather than thrown.
Imports System.IO

Partial Public Module Interfaces

    Partial Public Class AeatFile
        Inherits InxFacturas

        ''' <summary>
        ''' NameSpace1 declares the xsi and xsd prefixes, while NameSpace2 and NameSpace3 each
        ''' declare a default namespace, so whichever one is inserted into a tag sets the namespace
        ''' of that element and of its unprefixed children.
        ''' </summary>
        Private Const NameSpace1 As String = "xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"""
        Private Const NameSpace2 As String = "xmlns=""https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd"""
        Private Const NameSpace3 As String = "xmlns=""https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd"""

        ''' <summary>
        ''' tagSoapEnvIni matches the start of any soapenv element, so RemoveSoapEnv cuts from the
        ''' first one found, whether it is Envelope, Header or Body.
        ''' </summary>
        Private Const tagSoapEnvIni As String = "<soapenv:"
        Private Const tagSoapEnvEnd As String = "<soapenv:Body>"
        Private Const tagSoapEnvLast As String = "</soapenv:Body>"

#Region "Procesamiento facturas intracomunitarias"

        ''' <summary>
        ''' cXml is ByRef, so the caller's string ends up holding the cleaned, namespaced text. Once
        ''' the prefixes are gone the elements carry no namespace until AddNamespacesOpIntracom
        ''' inserts default declarations, which the serializer needs to bind them.
        ''' </summary>
        Private Sub ProcesaFacturasIntracomAltaModif(ByRef cXml As String)
            NewMessage("Procesando fichero - limpiando espacios", EventLogEntryType.Information)
            ' Each pass halves runs of spaces, so four spaces become two and then one, and the
            ' loop stops when no double space is left; spaces inside element text are collapsed
            ' too.
            While cXml.Contains("  ")
                cXml = cXml.Replace("  ", Space(1))
            End While
            NewMessage("Procesando fichero - limpiando sum:", EventLogEntryType.Information)
            ' This is a plain text removal, so closing tags such as "</sum:Cabecera>" become
            ' "</Cabecera>" along with the opening tags, and matching text inside values is
            ' removed as well.
            cXml = cXml.Replace("sum1:", String.Empty)
            cXml = cXml.Replace("sum:", String.Empty)
            NewMessage("Procesando fichero - agregando namespaces", EventLogEntryType.Information)
            cXml = AddNamespacesOpIntracom(cXml)
            NewMessage("Procesando fichero - convirtiendo fichero", EventLogEntryType.Information)
            ' Nothing here means deserialization failed, and ConvertFromXml has already logged the
            ' exception.
            Dim XmlSuministroLR As alvirioServiceOpIntracomunitarias.SuministroLRDetOperacionIntracomunitaria = ConvertFromXml(Of alvirioServiceOpIntracomunitarias.SuministroLRDetOperacionIntracomunitaria)(cXml)
            NewMessage("Procesando fichero - importando facturas", EventLogEntryType.Information)
            If XmlSuministroLR IsNot Nothing Then
                ' The list is replaced only on success; on failure the previous list stays as it
                ' was and only P_HayError is set. It must be emptied before the loop because
                ' alvirioFactura2FacturaIntracom derives each id from its Count.
                lstFacturasIntracom = New List(Of Facturas.OpIntracomunitaria)
                If XmlSuministroLR.RegistroLRDetOperacionIntracomunitaria IsNot Nothing Then
                    For Each oFactura As alvirioServiceOpIntracomunitarias.LROperacionIntracomunitariaType In XmlSuministroLR.RegistroLRDetOperacionIntracomunitaria
                        lstFacturasIntracom.Add(alvirioFactura2FacturaIntracom(oFactura))
                    Next
                End If
            Else
                P_HayError = True
            End If
        End Sub
        ''' <summary>
        ''' The list count is read before the caller adds the result, so ids run 1, 2, 3… in
        ''' document order.
        ''' </summary>
        Private Function alvirioFactura2FacturaIntracom(ByVal oAlvirioFactura As alvirioServiceOpIntracomunitarias.LROperacionIntracomunitariaType) As Facturas.OpIntracomunitaria
            Dim iRetorno As New Facturas.OpIntracomunitaria()

            iRetorno.iop_id = lstFacturasIntracom.Count + 1
            iRetorno.iop_acy_id = AcyId
            iRetorno.iop_addres = oAlvirioFactura.OperacionIntracomunitaria.DireccionOperador
            iRetorno.iop_descri = oAlvirioFactura.OperacionIntracomunitaria.DescripcionBienes
            iRetorno.iop_docs = oAlvirioFactura.OperacionIntracomunitaria.FacturasODocumentacion

            iRetorno.iop_eminom = oAlvirioFactura.IDFactura.IDEmisorFactura.NombreRazon
            ' Item holds either a plain identifier or an IDOtroType. Anything other than
            ' IDOtroType is stored as is, with country SysTipos.GeoCountry.valEspana and document
            ' type 1.
            If oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType() IsNot GetType(alvirioServiceOpIntracomunitarias.IDOtroType) Then
                iRetorno.iop_eminif = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                iRetorno.iop_ge1_em = SysTipos.GeoCountry.valEspana
                iRetorno.iop_std_em = 1
            Else
                Dim oIdOtro As alvirioServiceOpIntracomunitarias.IDOtroType = CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, alvirioServiceOpIntracomunitarias.IDOtroType)
                iRetorno.iop_eminif = oIdOtro.ID
                iRetorno.iop_ge1_em = alvirioGetPaisIso(oIdOtro.CodigoPais)
                ' The numeric IDType value plus one is stored here, whereas the counterparty
                ' branch below maps IDType by its member name through P_SysTipoDoc.
                iRetorno.iop_std_em = oIdOtro.IDType + 1
                oIdOtro = Nothing
            End If
            iRetorno.iop_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor

            ' These lookups dereference P_GeoCountries, P_SysTipoDecl and P_SysTipoOpIn, so the
            ' master data must be loaded before any record is converted.
            iRetorno.iop_ge1_id = P_GeoCountries.M_GetValue(oAlvirioFactura.OperacionIntracomunitaria.EstadoMiembro)
            Dim sTmpOp As String = oAlvirioFactura.OperacionIntracomunitaria.PlazoOperacion
            ' TryParse writes 0 when PlazoOperacion is empty, not a whole number, or outside the
            ' Short range: "12" gives 12, while "abc" or "40000" gives 0.
            Short.TryParse(sTmpOp, iRetorno.iop_plazo)
            iRetorno.iop_stl_id = P_SysTipoDecl.M_GetValue(oAlvirioFactura.OperacionIntracomunitaria.ClaveDeclarado)
            iRetorno.iop_stz_id = P_SysTipoOpIn.M_GetValue(oAlvirioFactura.OperacionIntracomunitaria.TipoOperacion)

            ' Contraparte is optional; without it every receiver field keeps its default. If Item
            ' is Nothing, only the representative and the name are copied.
            If oAlvirioFactura.Contraparte IsNot Nothing Then
                If oAlvirioFactura.Contraparte.Item IsNot Nothing Then
                    If oAlvirioFactura.Contraparte.Item.GetType() Is GetType(alvirioServiceOpIntracomunitarias.IDOtroType) Then
                        Dim oIdOtro As alvirioServiceOpIntracomunitarias.IDOtroType = CType(oAlvirioFactura.Contraparte.Item, alvirioServiceOpIntracomunitarias.IDOtroType)
                        iRetorno.iop_recnif = oIdOtro.ID
                        iRetorno.iop_ge1_re = alvirioGetPaisIso(oIdOtro.CodigoPais)
                        iRetorno.iop_std_re = P_SysTipoDoc.M_GetValue(oIdOtro.IDType.ToString())
                        oIdOtro = Nothing
                    Else
                        iRetorno.iop_recnif = oAlvirioFactura.Contraparte.Item
                        iRetorno.iop_ge1_re = SysTipos.GeoCountry.valEspana
                        iRetorno.iop_std_re = 1
                    End If
                End If
                iRetorno.iop_clirep = oAlvirioFactura.Contraparte.NIFRepresentante
                iRetorno.iop_recnom = oAlvirioFactura.Contraparte.NombreRazon
            End If

            ' EntidadSucedida is optional; both successor fields are left at their defaults when
            ' it is absent.
            If oAlvirioFactura.OperacionIntracomunitaria.EntidadSucedida IsNot Nothing Then
                iRetorno.iop_sucnif = oAlvirioFactura.OperacionIntracomunitaria.EntidadSucedida.NIF
                iRetorno.iop_sucnam = oAlvirioFactura.OperacionIntracomunitaria.EntidadSucedida.NombreRazon
            End If

            iRetorno.iop_refext = oAlvirioFactura.OperacionIntracomunitaria.RefExterna
            iRetorno.iop_regfac = oAlvirioFactura.OperacionIntracomunitaria.NumRegistroAcuerdoFacturacion
            ' Under the XmlSerializer "Specified" convention, a false flag means the element was
            ' absent, and iop_ggered then keeps its default; only the value S gives True.
            If oAlvirioFactura.OperacionIntracomunitaria.RegPrevioGGEEoREDEMEoCompetenciaSpecified Then
                iRetorno.iop_ggered = (oAlvirioFactura.OperacionIntracomunitaria.RegPrevioGGEEoREDEMEoCompetencia = alvirioServiceOpIntracomunitarias.RegPrevioGGEEoREDEMEoCompetenciaType.S)
            End If

            Return iRetorno
        End Function

#End Region
#Region "Funciones comunes Op Intracom - Op Tributarias"
        ''' <summary>
        ''' The enum member name, not its numeric value, is the key passed to
        ''' P_GeoCountries.M_GetValue. The overload further down does the same for the other
        ''' service's CountryType2, and VB picks between them by argument type.
        ''' </summary>
        Private Function alvirioGetPaisIso(ByVal alvirioPais As alvirioServiceOpIntracomunitarias.CountryType2) As Short
            Return P_GeoCountries.M_GetValue(System.Enum.GetName(GetType(alvirioServiceOpIntracomunitarias.CountryType2), alvirioPais))
        End Function
#End Region
#Region "Procesamiento cobros en metálico"
        ''' <summary>
        ''' Same pipeline as the intracom routine, but with the AddNamespacesOpTributarias tag lists
        ''' and the SuministroLRCobrosMetalico type; cXml is likewise rewritten for the caller.
        ''' </summary>
        Private Sub ProcesaCobrosMetalicoAltaModif(ByRef cXml As String)
            NewMessage("Procesando fichero - limpiando espacios", EventLogEntryType.Information)
            While cXml.Contains("  ")
                cXml = cXml.Replace("  ", Space(1))
            End While
            NewMessage("Procesando fichero - limpiando sum:", EventLogEntryType.Information)
            cXml = cXml.Replace("sum1:", String.Empty)
            cXml = cXml.Replace("sum:", String.Empty)
            NewMessage("Procesando fichero - agregando namespaces", EventLogEntryType.Information)
            cXml = AddNamespacesOpTributarias(cXml)
            NewMessage("Procesando fichero - convirtiendo fichero", EventLogEntryType.Information)
            Dim XmlSuministroLR As alvirioServiceOpTributarias.SuministroLRCobrosMetalico = ConvertFromXml(Of alvirioServiceOpTributarias.SuministroLRCobrosMetalico)(cXml)
            NewMessage("Procesando fichero - importando facturas", EventLogEntryType.Information)
            If XmlSuministroLR IsNot Nothing Then
                ' Reset before the loop because alvirioFactura2CobroMetalico numbers each record
                ' from this list's Count.
                lstCobrosMetalico = New List(Of Facturas.CobroMetalico)

                If XmlSuministroLR.RegistroLRCobrosMetalico IsNot Nothing Then
                    For Each oFactura As alvirioServiceOpTributarias.LRCobrosMetalicoType In XmlSuministroLR.RegistroLRCobrosMetalico
                        lstCobrosMetalico.Add(alvirioFactura2CobroMetalico(oFactura))
                    Next
                End If
            Else
                P_HayError = True
            End If
        End Sub
        ''' <summary>
        ''' Ids are numbered like the intracom records. The emitter data comes from the company
        ''' rather than the XML, and the record number is generated.
        ''' </summary>
        Private Function alvirioFactura2CobroMetalico(ByVal oAlvirioCobro As alvirioServiceOpTributarias.LRCobrosMetalicoType) As Facturas.CobroMetalico
            Dim iRetorno As New Facturas.CobroMetalico

            iRetorno.icm_id = lstCobrosMetalico.Count + 1
            iRetorno.icm_acy_id = AcyId
            ' The "N" format always yields 32 hex digits without hyphens, so the length check
            ' always passes and the stored number is the first 20 hex digits of a fresh GUID,
            ' different on every run.
            iRetorno.icm_eminum = System.Guid.NewGuid.ToString("N")
            If iRetorno.icm_eminum.Length > 20 Then iRetorno.icm_eminum = iRetorno.icm_eminum.Substring(0, 20)
            ' A missing PeriodoLiquidacion leaves icm_year at its default; a non-numeric Ejercicio
            ' sets it to 0.
            If oAlvirioCobro.PeriodoLiquidacion IsNot Nothing Then
                Dim sTmpOp As String = oAlvirioCobro.PeriodoLiquidacion.Ejercicio
                Short.TryParse(sTmpOp, iRetorno.icm_year)
            End If
            iRetorno.icm_factot = alvirioGetValue(oAlvirioCobro.ImporteTotal)

            ' The emitter comes from oDatosEmpresa, so that object must be set before conversion
            ' or the next lines throw NullReferenceException.
            iRetorno.icm_eminif = oDatosEmpresa.acy_code
            iRetorno.icm_ge1_em = oDatosEmpresa.acy_ge1_id
            iRetorno.icm_std_em = 1

            If oAlvirioCobro.Contraparte IsNot Nothing Then
                iRetorno.icm_recnom = oAlvirioCobro.Contraparte.NombreRazon.TrimEnd()
                If oAlvirioCobro.Contraparte.NIFRepresentante IsNot Nothing Then iRetorno.icm_nifrep = oAlvirioCobro.Contraparte.NIFRepresentante.TrimEnd()
                ' This is the inverse of the intracom counterparty test: plain identifiers take
                ' the valEspana branch, and IDOtroType maps IDType by its numeric value plus one,
                ' as for the intracom emitter.
                If oAlvirioCobro.Contraparte.Item.GetType IsNot GetType(alvirioServiceOpTributarias.IDOtroType) Then
                    iRetorno.icm_recnif = oAlvirioCobro.Contraparte.Item
                    iRetorno.icm_ge1_re = SysTipos.GeoCountry.valEspana
                    iRetorno.icm_std_re = 1
                Else
                    Dim oIdOtro As alvirioServiceOpTributarias.IDOtroType = CType(oAlvirioCobro.Contraparte.Item, alvirioServiceOpTributarias.IDOtroType)
                    iRetorno.icm_recnif = oIdOtro.ID
                    iRetorno.icm_ge1_re = alvirioGetPaisIso(oIdOtro.CodigoPais)
                    iRetorno.icm_std_re = oIdOtro.IDType + 1
                    oIdOtro = Nothing
                End If
            End If

            ' Name and NIF are both trimmed of trailing whitespace before storing.
            If oAlvirioCobro.EntidadSucedida IsNot Nothing Then
                iRetorno.icm_sucnam = oAlvirioCobro.EntidadSucedida.NombreRazon.TrimEnd()
                iRetorno.icm_sucnif = oAlvirioCobro.EntidadSucedida.NIF.TrimEnd()
            End If

            Return iRetorno
        End Function
        Private Function alvirioGetPaisIso(ByVal alvirioPais As alvirioServiceOpTributarias.CountryType2) As Short
            Return P_GeoCountries.M_GetValue(System.Enum.GetName(GetType(alvirioServiceOpTributarias.CountryType2), alvirioPais))
        End Function
#End Region
#Region "Funciones comunes"
        ''' <summary>
        ''' Generic variant using aNameSpace1 to aNameSpace3, followed by a pass that removes the
        ''' NameSpace2 declaration inside every IDFacturaRectificada element, so those elements take
        ''' whatever default namespace is in scope from their parent.
        ''' </summary>
        Private Function AddNamespaces(ByVal cXml As String) As String

            Dim oStr As String
            cXml = RemoveSoapEnv(cXml)
            ' Replace rewrites every occurrence of the tag, so repeated elements all receive the
            ' declaration; the Contains check only skips tags that are absent.
            For Each oStr In aNameSpace1
                If cXml.Contains(oStr) Then
                    cXml = cXml.Replace(oStr, AddTagNamespace(oStr, NameSpace1))
                End If
            Next


            For Each oStr In aNameSpace2
                If cXml.Contains(oStr) Then
                    cXml = cXml.Replace(oStr, AddTagNamespace(oStr, NameSpace2))
                End If
            Next

            For Each oStr In aNameSpace3
                If cXml.Contains(oStr) Then
                    cXml = cXml.Replace(oStr, AddTagNamespace(oStr, NameSpace3))
                End If
            Next


            Dim iIni As Integer
            Dim iFin As Integer
            If cXml.Contains("<IDFacturaRectificada>") Then
                Dim oTagIni As String = "<IDFacturaRectificada>"
                Dim oTagFin As String = "</IDFacturaRectificada>"
                ' iIni starts at 0 and each search begins one character past the last match.
                ' Removals only change text after iIni, so earlier positions stay valid and every
                ' block is visited until IndexOf returns -1.
                While iIni >= 0
                    iIni = cXml.IndexOf(oTagIni, iIni + 1)
                    If iIni = -1 Then Exit While
                    iFin = cXml.IndexOf(oTagFin, iIni)
                    ' cContenido runs from the opening tag through the closing tag, and the outer
                    ' Replace rewrites every identical block anywhere in the string.
                    Dim cContenido As String = cXml.Substring(iIni, iFin - iIni + oTagFin.Length)
                    cXml = cXml.Replace(cContenido, cContenido.Replace(NameSpace2, String.Empty))
                End While
            End If

            Return cXml
        End Function

        ''' <summary>
        ''' Same steps as AddNamespaces but with the intracom tag lists for the NameSpace2 and
        ''' NameSpace3 passes, and without the IDFacturaRectificada clean-up.
        ''' </summary>
        Private Function AddNamespacesOpIntracom(ByVal cXml As String) As String

            Dim oStr As String
            cXml = RemoveSoapEnv(cXml)
            For Each oStr In aNameSpace1
                If cXml.Contains(oStr) Then
                    cXml = cXml.Replace(oStr, AddTagNamespace(oStr, NameSpace1))
                End If
            Next

            For Each oStr In aNameSpaceOpIntracom2
                If cXml.Contains(oStr) Then
                    cXml = cXml.Replace(oStr, AddTagNamespace(oStr, NameSpace2))
                End If
            Next

            For Each oStr In aNameSpaceOpIntracom3
                If cXml.Contains(oStr) Then
                    cXml = cXml.Replace(oStr, AddTagNamespace(oStr, NameSpace3))
                End If
            Next

            Return cXml
        End Function

        ''' <summary>
        ''' Same steps as AddNamespacesOpIntracom, using the aNameSpaceOpTributarias lists for all
        ''' three passes.
        ''' </summary>
        Private Function AddNamespacesOpTributarias(ByVal cXml As String) As String

            Dim oStr As String
            cXml = RemoveSoapEnv(cXml)
            For Each oStr In aNameSpaceOpTributarias1
                If cXml.Contains(oStr) Then
                    cXml = cXml.Replace(oStr, AddTagNamespace(oStr, NameSpace1))
                End If
            Next

            For Each oStr In aNameSpaceOpTributarias2
                If cXml.Contains(oStr) Then
                    cXml = cXml.Replace(oStr, AddTagNamespace(oStr, NameSpace2))
                End If
            Next

            For Each oStr In aNameSpaceOpTributarias3
                If cXml.Contains(oStr) Then
                    cXml = cXml.Replace(oStr, AddTagNamespace(oStr, NameSpace3))
                End If
            Next

            Return cXml
        End Function


        ''' <summary>
        ''' Drops the last character of cTag and appends a space, the declaration and "&gt;"
        ''' (Chr(62)), so cTag is expected to end with "&gt;": "&lt;Cabecera&gt;" with NameSpace1
        ''' becomes "&lt;Cabecera xmlns:xsi=… xmlns:xsd=…&gt;".
        ''' </summary>
        Private Function AddTagNamespace(ByVal cTag As String, ByVal cNamespace As String) As String
            Return cTag.Substring(0, cTag.Length - 1) & Space(1) & cNamespace & Chr(62)
        End Function

        ''' <summary>
        ''' Builds a new XmlSerializer for T on each call. Any exception from Deserialize is logged
        ''' and yields Nothing, and so does a root object of another type through TryCast; callers
        ''' treat Nothing as failure. str is not modified.
        ''' </summary>
        Public Function ConvertFromXml(Of T As Class)(ByRef str As String) As T
            Dim result As T
            Dim serializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(T))
            Dim reader As StringReader = New StringReader(str)

            Try
                result = TryCast(serializer.Deserialize(reader), T)
            Catch ex As Exception
                result = Nothing
                NewMessage(ex.ToString(), EventLogEntryType.Error)
            End Try

            serializer = Nothing
            ' Reached on both paths because the Try catches every exception, so the reader is
            ' always closed.
            reader.Close()
            reader = Nothing

            Return result
        End Function

        ''' <summary>
        ''' For
        ''' "&lt;?xml…?&gt;&lt;soapenv:Envelope&gt;&lt;soapenv:Header/&gt;&lt;soapenv:Body&gt;&lt;X/&gt;&lt;/soapenv:Body&gt;&lt;/soapenv:Envelope&gt;"
        ''' the result is "&lt;?xml…?&gt;&lt;X/&gt;". Text before the first soapenv tag is kept; if
        ''' no Body opening follows that tag, the front part is left untouched.
        ''' </summary>
        Private Function RemoveSoapEnv(ByVal cXml As String) As String
            Dim iPosIni As Integer = cXml.IndexOf(tagSoapEnvIni)
            Dim iPosEnd As Integer = cXml.IndexOf(tagSoapEnvEnd)
            ' The payload is kept from the character right after "<soapenv:Body>".
            If iPosIni > -1 AndAlso iPosEnd > iPosIni Then cXml = cXml.Substring(0, iPosIni) & cXml.Substring(iPosEnd + tagSoapEnvEnd.Length)
            ' Everything from the closing Body tag onward is dropped, including the closing
            ' Envelope tag.
            iPosIni = cXml.IndexOf(tagSoapEnvLast)
            If iPosIni > -1 Then cXml = cXml.Substring(0, iPosIni)
            Return cXml
        End Function

#End Region

    End Class

    Partial Public Class CsvFile
        Inherits InxFacturas

        ''' <summary>
        ''' Path of the file to import; its name, uppercased, selects the processing routine in
        ''' M_Start.
        ''' </summary>
        Public Property P_File As String

#Region "Variables"
        Private Const strIdCab As String = "ID_CAB"
        Private Const strIdIva As String = "ID_IVA"
        Private Const strIdRect As String = "ID_RECT"
        Private Const strIdRectNum As String = "ID_RECTNUM"
        Private Const strIdInm As String = "ID_INMUEBL"
        Private Const strIdDua As String = "ID_DUA"
        Private Const strIdAgr As String = "ID_AGR"
        Private Const strIdTipoFact As String = "TIPO_FACT"
        Private Const strObligatorio As String = "Obligatorio"
#End Region

        ''' <summary>
        ''' Column separator passed to every CsvReader. M_Start sets it to tab and switches it to
        ''' "|" when the file start contains one.
        ''' </summary>
        Private chrSep As Char


#Region "Procesamiento general"
        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            MyBase.New(oData)
        End Sub
        ''' <summary>
        ''' Order matters: the connection is prepared, then company data, then master data, then the
        ''' separator is sniffed and the file is dispatched. Each stage runs only if no earlier one
        ''' set P_HayError.
        ''' </summary>
        Public Overrides Sub M_Start(acy_id As Integer)
            P_Cancel = False
            AcyId = acy_id
            TipoProceso = 3
            chrSep = Chr(9)
            PreparaConexionCyriNex()
            If Not P_HayError Then
                oDatosEmpresa = GetDatosEmpresa(acy_id)
            Else
                oDatosEmpresa = Nothing
            End If
            ' Master data is loaded only when P_SysTipoIva is Nothing, so later runs on the same
            ' instance reuse what was loaded first.
            If Not P_HayError AndAlso P_SysTipoIva Is Nothing Then CargaDatosMaestros()
            If Not P_HayError Then


                ' The whole path is uppercased and tested, so folder names can match too. The
                ' first keyword found wins, in this order: METALICO, PAGO, COBRO, EMIT, RECI,
                ' SEGURO. "PAGOS_RECIBIDAS.CSV" contains both PAGO and RECI, so it goes to
                ' ProcesaFicheroPagosRecibidas.
                Dim cFile_upper As String = P_File.ToUpper()

                Try
                    ' The whole file is read, but only its first 20 characters are checked, and
                    ' only when the text is longer than 20. Any read error is swallowed and the
                    ' tab separator is kept.
                    Dim cPrimerasLineas As String = File.ReadAllText(cFile_upper)
                    If Not String.IsNullOrEmpty(cPrimerasLineas) AndAlso cPrimerasLineas.Length > 20 AndAlso cPrimerasLineas.Substring(0, 20).Contains("|") Then
                        chrSep = "|"c
                    End If
                Catch ex As Exception

                End Try

                If cFile_upper.Contains("METALICO") Then
                    Try
                        ProcesaFicheroCobroMetalico(P_File)
                    Catch ex As Exception
                        P_HayError = True
                        NewMessage(ex.ToString, EventLogEntryType.Error)
                    End Try
                ElseIf cFile_upper.Contains("PAGO") Then
                    Try
                        ProcesaFicheroPagosRecibidas(P_File)
                    Catch ex As Exception
                        P_HayError = True
                        NewMessage(ex.ToString, EventLogEntryType.Error)
                    End Try
                ElseIf cFile_upper.Contains("COBRO") Then
                    Try
                        ProcesaFicheroCobroEmitidas(P_File)
                    Catch ex As Exception
                        P_HayError = True
                        NewMessage(ex.ToString, EventLogEntryType.Error)
                    End Try
                ElseIf cFile_upper.Contains("EMIT") Then
                    Try
                        ProcesaFicheroEmitidas(P_File)
                    Catch ex As Exception
                        P_HayError = True
                        NewMessage(ex.ToString, EventLogEntryType.Error)
                    End Try
                ElseIf cFile_upper.Contains("RECI") Then
                    Try
                        ProcesaFicheroRecibidas(P_File)
                    Catch ex As Exception
                        P_HayError = True
                        NewMessage(ex.ToString, EventLogEntryType.Error)
                    End Try
                ElseIf cFile_upper.Contains("SEGURO") Then
                    Try
                        ProcesaFicheroOperacionSeguro(P_File)
                    Catch ex As Exception
                        P_HayError = True
                        NewMessage(ex.ToString, EventLogEntryType.Error)
                    End Try

                Else
                    ' A file name with none of the keywords is rejected and logged, and
                    ' RevisaProceso is then skipped.
                    P_HayError = True
                    NewMessage("El nombre del fichero no tiene un nombre reconocido que se pueda procesar. No se importará.", EventLogEntryType.Error)
                End If
            End If
            ' RevisaProceso runs only when no stage or processor set P_HayError.
            If Not P_HayError Then RevisaProceso()
        End Sub
        ''' <summary>
        ''' Returns True without touching oConn or oStrBuilder.
        ''' </summary>
        Public Overrides Function M_SaveParticular(ByRef oConn As SqlClient.SqlConnection, ByRef oStrBuilder As Text.StringBuilder) As Boolean
            Return True
        End Function

#End Region
#Region "AutoDocumentacion tablas y columnas"
        ''' <summary>
        ''' Creates an empty table with three string columns, table, field and descrip, that
        ''' GetAutoDocumType fills.
        ''' </summary>
        Private Function GetTableAutoDoc(ByVal TableName As String) As DataTable
            Dim oTable As New DataTable(TableName)
            With oTable
                .Columns.Add("table", GetType(String))
                .Columns.Add("field", GetType(String))
                .Columns.Add("descrip", GetType(String))
            End With
            Return oTable
        End Function
        ''' <summary>
        ''' Builds six tables, one per file kind. Emitidas documents six record types, recibidas
        ''' five, and each of the others one. All six are then added to oData.Tables.
        ''' </summary>
        Public Sub M_GetAutoDocum(ByRef oData As BrisaNex.BrisaNex)
            Dim tblAutoDocEmitidas As DataTable = GetTableAutoDoc("TMP_AUTODOC_EMITIDAS")
            Dim tblAutoDocRecibidas As DataTable = GetTableAutoDoc("TMP_AUTODOC_RECIBIDAS")
            Dim tblAutoDocCobros As DataTable = GetTableAutoDoc("TMP_AUTODOC_COBROS")
            Dim tblAutoDocPagos As DataTable = GetTableAutoDoc("TMP_AUTODOC_PAGOS")
            Dim tblAutoDocCobroMetalico As DataTable = GetTableAutoDoc("TMP_AUTODOC_METALICO")
            Dim tblAutoDocOpSeguro As DataTable = GetTableAutoDoc("TMP_AUTODOC_OPSEGURO")

            GetAutoDocumType(tblAutoDocEmitidas, GetType(FACTEMITCAB))
            GetAutoDocumType(tblAutoDocEmitidas, GetType(FACTEMITIVA))
            GetAutoDocumType(tblAutoDocEmitidas, GetType(FACTEMITREC))
            GetAutoDocumType(tblAutoDocEmitidas, GetType(FACTEMITRECNUM))
            GetAutoDocumType(tblAutoDocEmitidas, GetType(FACTEMITINM))
            GetAutoDocumType(tblAutoDocEmitidas, GetType(FACTEMITAGR))

            GetAutoDocumType(tblAutoDocRecibidas, GetType(FACTRECICAB))
            GetAutoDocumType(tblAutoDocRecibidas, GetType(FACTRECIIVA))
            GetAutoDocumType(tblAutoDocRecibidas, GetType(FACTRECIDUA))
            GetAutoDocumType(tblAutoDocRecibidas, GetType(FACTRECIREC))
            GetAutoDocumType(tblAutoDocRecibidas, GetType(FACTRECIRECNUM))

            GetAutoDocumType(tblAutoDocCobroMetalico, GetType(COBROMETALICOCAB))

            GetAutoDocumType(tblAutoDocCobros, GetType(COBROEMITCAB))

            GetAutoDocumType(tblAutoDocPagos, GetType(PAGORECICAB))

            GetAutoDocumType(tblAutoDocOpSeguro, GetType(OPSEGUROCAB))

            oData.Tables.Add(tblAutoDocEmitidas)
            oData.Tables.Add(tblAutoDocRecibidas)
            oData.Tables.Add(tblAutoDocCobros)
            oData.Tables.Add(tblAutoDocPagos)
            oData.Tables.Add(tblAutoDocCobroMetalico)
            oData.Tables.Add(tblAutoDocOpSeguro)
        End Sub
        ''' <summary>
        ''' One row is added per public field that GetFields returns; fields without a
        ''' DescriptionAttribute get an empty description.
        ''' </summary>
        Private Sub GetAutoDocumType(ByRef dt As DataTable, ByVal oType As Type)
            With dt
                For Each field As System.Reflection.FieldInfo In oType.GetFields()
                    ' Passing True also searches inherited attributes, and only the first
                    ' DescriptionAttribute found is used.
                    Dim attributes As Object() = field.GetCustomAttributes(GetType(System.ComponentModel.DescriptionAttribute), True)
                    Dim cDescription As String = String.Empty
                    If attributes IsNot Nothing AndAlso attributes.Length > 0 Then
                        For Each attribute As Object In attributes
                            If attribute.GetType Is GetType(System.ComponentModel.DescriptionAttribute) Then
                                Dim oDesc As System.ComponentModel.DescriptionAttribute = CType(attribute, System.ComponentModel.DescriptionAttribute)
                                cDescription = oDesc.Description
                                oDesc = Nothing
                                Exit For
                            End If
                        Next
                    End If
                    ' The type name is uppercased, so rows read like ("FACTEMITCAB", field name,
                    ' description).
                    .Rows.Add(oType.Name.ToUpper(), field.Name(), cDescription)
                Next
            End With

        End Sub
#End Region

#Region "Funciones comunes"
        ''' <summary>
        ''' Creates a reader that treats the first row as headers and splits on chrSep, then maps
        ''' the headers into oEstr. It returns Nothing if construction fails, and the mapping is
        ''' skipped whenever P_HayError is already set, including by earlier steps.
        ''' </summary>
        Private Function GetNewReader(Of T)(ByVal cCadena As String, ByRef oEstr As T) As LumenWorks.Framework.IO.Csv.CsvReader
            Dim oRetorno As LumenWorks.Framework.IO.Csv.CsvReader
            Try
                oRetorno = New LumenWorks.Framework.IO.Csv.CsvReader(New System.IO.StringReader(cCadena), True, chrSep, 3)
            Catch ex As Exception
                P_HayError = True
                oRetorno = Nothing
                NewMessage(ex.ToString, EventLogEntryType.Error)
            End Try
            If Not P_HayError Then CargaEstructura(oRetorno, oEstr)
            Return oRetorno
        End Function
        ''' <summary>
        ''' Each header, uppercased, must exactly match a field name of oEstr's type, and that field
        ''' receives the column index: headers "id_cab&lt;TAB&gt;nif" set ID_CAB to 0 and NIF to 1.
        ''' Stray spaces in a header prevent the match.
        ''' </summary>
        Private Sub CargaEstructura(Of T)(ByRef oCsvReader As LumenWorks.Framework.IO.Csv.CsvReader, ByRef oEstr As T)

            Dim tType As Type = oEstr.GetType()
            For iPos As Integer = 0 To oCsvReader.FieldCount - 1
                Dim oField As Reflection.FieldInfo = tType.GetField(oCsvReader.GetFieldHeaders()(iPos).ToUpper())
                If oField IsNot Nothing Then
                    oField.SetValue(oEstr, iPos)
                Else
                    P_HayError = True
                    ' The loop continues after a miss, so every unknown header is logged, not just
                    ' the first.
                    NewMessage("No se ha encontrado la columna " & tType.Name & "." & oCsvReader.GetFieldHeaders()(iPos).ToUpper() & Environment.NewLine & "Revise que en los registros cabecera no hay ningún espacio o tabulador de sobra.", EventLogEntryType.Error)
                End If
            Next
        End Sub
#End Region

    End Class

End Module
