' Defines XML-serializable data classes that XmlSerializer fills from per-record and
' per-submission answers in the RespuestaSuministro schema namespace. Most record classes pair the
' identity of the submitted item with its EstadoRegistro, an optional error code and text, and a
' CSV string. RespuestaComunBajaType holds the submission-level header and status, and its
' XmlInclude list lets the serializer map eight listed response types onto it. No class has logic:
' all state is auto-properties, and every class is Partial, so further members can be declared
' elsewhere.
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace alvirioServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es" & _
        "/aeat/ssii/fact/ws/RespuestaSuministro.xsd")> _
    Partial Public Class RespuestaMetalicoBajaType

        ''' <summary>
        ''' Result for a cash-payment deletion, identified by settlement period and counterpart
        ''' rather than by an invoice ID. Properties without attributes map to elements of the same
        ''' name in the class namespace, and a property left Nothing is omitted when written.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaMetalicoBajaTypePeriodoLiquidacion

        Public Property Contraparte() As PersonaFisicaJuridicaType

        Public Property EstadoRegistro() As EstadoRegistroType

        ''' <summary>
        ''' The element is declared with the schema integer type while the value stays a String, so
        ''' a code is read as text and is not limited to the range of Int32 or Int64.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property CodigoErrorRegistro() As String

        Public Property DescripcionErrorRegistro() As String

        ''' <summary>
        ''' CSV is plain text with no DataType override, unlike CodigoErrorRegistro.
        ''' </summary>
        Public Property CSV() As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es" & _
        "/aeat/ssii/fact/ws/RespuestaSuministro.xsd")> _
    Partial Public Class RespuestaComunitariaBajaType

        ''' <summary>
        ''' Intra-community deletion result, identified by a community invoice ID plus a RefExterna
        ''' string, with no settlement period.
        ''' </summary>
        Public Property IDFactura() As IDFacturaComunitariaType

        Public Property RefExterna() As String

        Public Property EstadoRegistro() As EstadoRegistroType

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property CodigoErrorRegistro() As String

        Public Property DescripcionErrorRegistro() As String

        Public Property CSV() As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es" & _
        "/aeat/ssii/fact/ws/RespuestaSuministro.xsd")> _
    Partial Public Class RespuestaBienBajaType

        ''' <summary>
        ''' Asset deletion result has the most identifying fields of the classes here: period,
        ''' invoice ID, asset text and RefExterna.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaBienBajaTypePeriodoLiquidacion

        ''' <summary>
        ''' Reuses IDFacturaComunitariaType, the same invoice ID type as
        ''' RespuestaComunitariaBajaType.
        ''' </summary>
        Public Property IDFactura() As IDFacturaComunitariaType

        Public Property IdentificacionBien() As String

        Public Property RefExterna() As String

        Public Property EstadoRegistro() As EstadoRegistroType

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property CodigoErrorRegistro() As String

        Public Property DescripcionErrorRegistro() As String

        Public Property CSV() As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es" & _
        "/aeat/ssii/fact/ws/RespuestaSuministro.xsd")> _
    Partial Public Class RespuestaRecibidaBajaType

        ''' <summary>
        ''' Received-invoice deletion result, using IDFacturaRecibidaNombreBCType, the same ID type
        ''' as RespuestaRecibidaPagoType.
        ''' </summary>
        Public Property IDFactura() As IDFacturaRecibidaNombreBCType

        Public Property RefExterna() As String

        Public Property EstadoRegistro() As EstadoRegistroType

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property CodigoErrorRegistro() As String

        Public Property DescripcionErrorRegistro() As String

        Public Property CSV() As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es" & _
        "/aeat/ssii/fact/ws/RespuestaSuministro.xsd")> _
    Partial Public Class RespuestaExpedidaBajaType

        ''' <summary>
        ''' Issued-invoice deletion result, the only class here keyed by IDFacturaExpedidaType.
        ''' </summary>
        Public Property IDFactura() As IDFacturaExpedidaType

        Public Property RefExterna() As String

        Public Property EstadoRegistro() As EstadoRegistroType

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property CodigoErrorRegistro() As String

        Public Property DescripcionErrorRegistro() As String

        Public Property CSV() As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es" & _
        "/aeat/ssii/fact/ws/RespuestaSuministro.xsd")> _
    Partial Public Class RespuestaRecibidaPagoType

        ''' <summary>
        ''' Payment result with no RefExterna and no CSV, unlike the deletion results, so code that
        ''' reads a CSV cannot handle every record class alike.
        ''' </summary>
        Public Property IDFactura() As IDFacturaRecibidaNombreBCType

        Public Property EstadoRegistro() As EstadoRegistroType

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property CodigoErrorRegistro() As String

        Public Property DescripcionErrorRegistro() As String
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOperacionesSegurosType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaAgenciasViajesType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaIMetalicoType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOComunitariasType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaBienesInversionType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFEmitidasType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasPagosType)), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es" & _
        "/aeat/ssii/fact/ws/RespuestaSuministro.xsd")> _
    Partial Public Class RespuestaComunBajaType

        ''' <summary>
        ''' Submission-level CSV, separate from the CSV each per-record class carries. Because of
        ''' the XmlInclude list, a member typed as this class can hold any of the listed response
        ''' types, written with xsi:type and read back as that type.
        ''' </summary>
        Public Property CSV() As String

        Public Property DatosPresentacion() As DatosPresentacionType

        ''' <summary>
        ''' Header typed CabeceraAlvirioBaja, echoing the deletion submission the answer belongs to.
        ''' </summary>
        Public Property Cabecera() As CabeceraAlvirioBaja

        ''' <summary>
        ''' Status of the whole submission, which is kept apart from each record's EstadoRegistro,
        ''' so a submission status and the record statuses are separate values to check.
        ''' </summary>
        Public Property EstadoEnvio() As EstadoEnvioType
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es" & _
        "/aeat/ssii/fact/ws/RespuestaSuministro.xsd")> _
    Partial Public Class RespuestaOperacionesSegurosType

        ''' <summary>
        ''' Insurance-operation result, identified by period, counterpart and ClaveOperacion, and
        ''' the only class here with RegistroDuplicado.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaOperacionesSegurosTypePeriodoLiquidacion

        Public Property Contraparte() As PersonaFisicaJuridicaType

        Public Property ClaveOperacion() As ClaveOperacionType

        Public Property EstadoRegistro() As EstadoRegistroType

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property CodigoErrorRegistro() As String

        Public Property DescripcionErrorRegistro() As String

        Public Property CSV() As String

        ''' <summary>
        ''' Stays Nothing unless the answer contains this element, because XmlSerializer only sets
        ''' properties for elements it reads.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
    End Class

End Namespace
