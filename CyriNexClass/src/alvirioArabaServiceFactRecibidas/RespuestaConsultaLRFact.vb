' Defines the data classes that XmlSerializer maps to the records of a query response. Each
' RegistroRespuestaConsulta... class is one returned record, built from an optional identifier, a
' type-specific data block, a DatosPresentacion2Type block and a status block. The wrapper and
' status types are bound to the RespuestaConsultaLR schema namespace, and the identifier and
' operation-detail types to the SuministroInformacion namespace, so one record's XML mixes both
' namespaces. Every property is a plain get/set over a private field, with no validation,
' conversion or required call order; the serializer fills the fields on read and reads them on
' write. Dates, amounts and codes travel as strings, so any parsing happens outside these classes.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.ComponentModel
Imports System.Xml
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace alvirioArabaServiceFactRecibidas


    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaVentaBienesConsignaType

        ''' <summary>
        ''' Only this record type in the file is identified through IdRegistroDeclaradoType. The
        ''' insurance, travel-agency and cash record classes have no identifier member at all, and
        ''' the remaining records use an IDFactura... type instead.
        ''' </summary>
        Private idRegistroDeclaradoField As IdRegistroDeclaradoType

        ''' <summary>
        ''' Holds the record's own data block. Its type is declared outside this file, so its shape
        ''' is set there.
        ''' </summary>
        Private datosVentaBienesConsignaField As RespuestaVentaBienesConsignaType1

        ''' <summary>
        ''' Every record class in this file uses DatosPresentacion2Type for its presentation block.
        ''' A change to that type therefore reaches all of them at once.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Uses EstadoFactura2Type, the status shape without the reconciliation fields. Only the
        ''' received and issued record classes use the larger EstadoFacturaType.
        ''' </summary>
        Private estadoVentaBienesConsignaField As EstadoFactura2Type

        '''<comentarios/>
        Public Property IdRegistroDeclarado() As IdRegistroDeclaradoType
            Get
                ' When the XML being read has no matching element, XmlSerializer leaves the field
                ' untouched, so this getter returns Nothing. Callers must handle that case before
                ' reading nested members.
                Return Me.idRegistroDeclaradoField
            End Get
            Set(ByVal value As IdRegistroDeclaradoType)
                ' Assigning Nothing here makes XmlSerializer leave the element out when it writes,
                ' because the property is not marked nullable.
                Me.idRegistroDeclaradoField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosVentaBienesConsigna() As RespuestaVentaBienesConsignaType1
            Get
                Return Me.datosVentaBienesConsignaField
            End Get
            Set(ByVal value As RespuestaVentaBienesConsignaType1)
                Me.datosVentaBienesConsignaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EstadoVentaBienesConsigna() As EstadoFactura2Type
            Get
                Return Me.estadoVentaBienesConsignaField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoVentaBienesConsignaField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Partial Public Class IdRegistroDeclaradoType

        ''' <summary>
        ''' The year is kept as text, not a number. Whatever digits the XML carries are passed
        ''' through unchanged, and no numeric range is checked here.
        ''' </summary>
        Private ejercicioField As String

        ''' <summary>
        ''' The period member is strongly typed through TipoPeriodoType, so how its values map to
        ''' XML text is decided by that type's own declaration.
        ''' </summary>
        Private periodoField As TipoPeriodoType

        ''' <summary>
        ''' A free-text record identifier. Together with Ejercicio and Periodo it forms the
        ''' identifier block carried by the consignment record above.
        ''' </summary>
        Private idRegistroField As String

        '''<comentarios/>
        Public Property Ejercicio() As String
            Get
                ' Plain accessor with no trimming or formatting, so the text returned is exactly
                ' the text that was deserialized or last assigned.
                Return Me.ejercicioField
            End Get
            Set(ByVal value As String)
                Me.ejercicioField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(ByVal value As TipoPeriodoType)
                Me.periodoField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property IdRegistro() As String
            Get
                ' Returns the identifier text as stored, or Nothing when no such element was
                ' present in the XML that was read.
                Return Me.idRegistroField
            End Get
            Set(ByVal value As String)
                Me.idRegistroField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Partial Public Class EstadoFactura2Type

        ''' <summary>
        ''' The last-modified timestamp stays a String, not a DateTime. The text round-trips exactly
        ''' as received, and callers must parse it themselves if they need to compare values.
        ''' </summary>
        Private timestampUltimaModificacionField As String

        ''' <summary>
        ''' The registration status is held as EstadoRegistroALVIRIOType1, the same type
        ''' EstadoFacturaType uses, so both status shapes report registration state the same way.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType1

        ''' <summary>
        ''' The property's XmlElement attribute maps this String to xs:integer. The value stays
        ''' text, so it is not limited by the range of any .NET integer type, and no arithmetic is
        ''' done on it here.
        ''' </summary>
        Private codigoErrorRegistroField As String

        ''' <summary>
        ''' Free-text error description that sits beside CodigoErrorRegistro. These classes do not
        ''' tie the two together, so either one can be present without the other.
        ''' </summary>
        Private descripcionErrorRegistroField As String

        '''<comentarios/>
        Public Property TimestampUltimaModificacion() As String
            Get
                ' Returns the stored timestamp text. Nothing means the element was absent when the
                ' XML was read.
                Return Me.timestampUltimaModificacionField
            End Get
            Set(ByVal value As String)
                Me.timestampUltimaModificacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType1
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroALVIRIOType1)
                Me.estadoRegistroField = value
            End Set
        End Property

        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                ' Returns the code text exactly as serialized. Code that needs a number must
                ' convert it and handle non-numeric or empty text itself.
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns the description as stored, or Nothing when the response carried no
                ' description element.
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RespuestaOperacionesSegurosType",
                                               Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Partial Public Class RespuestaOperacionesSegurosType1

        ''' <summary>
        ''' The counterparty uses PersonaFisicaJuridicaType, the same type as the Contraparte
        ''' members of the cash and intra-community payloads in this file.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The operation key is typed as ClaveOperacionType, which is declared elsewhere. This is
        ''' the only payload in the file that carries an operation key.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' The total amount is kept as text. No decimal parsing or rounding happens in this class,
        ''' so the value returned is the exact string from the XML.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' The successor-entity block uses PersonaFisicaJuridicaUnicaESType. The same type appears
        ''' in the cash, intra-community and capital-goods payloads.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        '''<comentarios/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                ' Returns the counterparty object by reference, so changes made through it affect
                ' this instance.
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set(ByVal value As ClaveOperacionType)
                Me.claveOperacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property ImporteTotal() As String
            Get
                ' Returns the amount string unchanged. Callers that compare or add amounts must
                ' parse it first.
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class RegistroRespuestaConsultaOperacionesSegurosType

        ''' <summary>
        ''' Insurance-operations record with no identifier member. The data block, presentation
        ''' block and status are all it holds.
        ''' </summary>
        Private datosOperacionesSegurosField As RespuestaOperacionesSegurosType1

        ''' <summary>
        ''' Presentation block, shared in type with every other record class here.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status block of type EstadoFactura2Type, with no reconciliation state.
        ''' </summary>
        Private estadoOperacionesSegurosField As EstadoFactura2Type

        '''<comentarios/>
        Public Property DatosOperacionesSeguros() As RespuestaOperacionesSegurosType1
            Get
                ' Returns the insurance data block, which is of type
                ' RespuestaOperacionesSegurosType1.
                Return Me.datosOperacionesSegurosField
            End Get
            Set(ByVal value As RespuestaOperacionesSegurosType1)
                Me.datosOperacionesSegurosField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EstadoOperacionesSeguros() As EstadoFactura2Type
            Get
                ' Returns the status object, or Nothing if the response held no status element for
                ' this record.
                Return Me.estadoOperacionesSegurosField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoOperacionesSegurosField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class RegistroRespuestaConsultaAgenciasViajesType

        ''' <summary>
        ''' The travel-agency data block is typed RespuestaCobrosMetalicoType, the same class the
        ''' cash record uses. Any change to that class changes the shape of both records.
        ''' </summary>
        Private datosAgenciasViajesField As RespuestaCobrosMetalicoType

        ''' <summary>
        ''' Presentation block, of the same type as in the other records.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status block of type EstadoFactura2Type.
        ''' </summary>
        Private estadoAgenciasViajesField As EstadoFactura2Type

        '''<comentarios/>
        Public Property DatosAgenciasViajes() As RespuestaCobrosMetalicoType
            Get
                ' Returns the shared-payload object: Contraparte, ImporteTotal and
                ' EntidadSucedida, with no operation key.
                Return Me.datosAgenciasViajesField
            End Get
            Set(ByVal value As RespuestaCobrosMetalicoType)
                Me.datosAgenciasViajesField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EstadoAgenciasViajes() As EstadoFactura2Type
            Get
                ' Returns the status object for this record, or Nothing if none was deserialized.
                Return Me.estadoAgenciasViajesField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoAgenciasViajesField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class RespuestaCobrosMetalicoType

        ''' <summary>
        ''' Counterparty of the cash or travel-agency operation. Both record types share this class.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The amount is carried as text, exactly as it appears in the XML.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' Successor-entity block. Left Nothing, it is omitted when the object is written.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        '''<comentarios/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                ' Returns the counterparty object by reference, with no copy made.
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property ImporteTotal() As String
            Get
                ' Returns the raw amount text. No numeric normalisation is applied.
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class RegistroRespuestaConsultaCobrosMetalicoType

        ''' <summary>
        ''' Cash-record data block. It uses the same RespuestaCobrosMetalicoType class as the
        ''' travel-agency record.
        ''' </summary>
        Private datosCobroMetalicoField As RespuestaCobrosMetalicoType

        ''' <summary>
        ''' Presentation block, as in every record class in this file.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status block of type EstadoFactura2Type.
        ''' </summary>
        Private estadoCobroMetalicoField As EstadoFactura2Type

        '''<comentarios/>
        Public Property DatosCobroMetalico() As RespuestaCobrosMetalicoType
            Get
                ' Returns the cash data block, or Nothing if the element was absent.
                Return Me.datosCobroMetalicoField
            End Get
            Set(ByVal value As RespuestaCobrosMetalicoType)
                Me.datosCobroMetalicoField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EstadoCobroMetalico() As EstadoFactura2Type
            Get
                ' Returns the cash record's status object.
                Return Me.estadoCobroMetalicoField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoCobroMetalicoField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class RespuestaDetOperIntracomunitariaType

        ''' <summary>
        ''' Counterparty of the intra-community operation.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The intra-community detail block is OperacionIntracomunitariaType, declared further down
        ''' this file.
        ''' </summary>
        Private detOperIntracomunitariasField As OperacionIntracomunitariaType

        '''<comentarios/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                ' Returns the counterparty reference as stored.
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DetOperIntracomunitarias() As OperacionIntracomunitariaType
            Get
                ' Returns the detail block, which may be Nothing after reading a response that
                ' lacks it.
                Return Me.detOperIntracomunitariasField
            End Get
            Set(ByVal value As OperacionIntracomunitariaType)
                Me.detOperIntracomunitariasField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Partial Public Class OperacionIntracomunitariaType

        ''' <summary>
        ''' The operation type is typed through OperacionIntracomunitariaTypeTipoOperacion, declared
        ''' elsewhere.
        ''' </summary>
        Private tipoOperacionField As OperacionIntracomunitariaTypeTipoOperacion

        ''' <summary>
        ''' The declarant key is typed through OperacionIntracomunitariaTypeClaveDeclarado, declared
        ''' elsewhere.
        ''' </summary>
        Private claveDeclaradoField As OperacionIntracomunitariaTypeClaveDeclarado

        ''' <summary>
        ''' The member-state value uses CountryMiembroType, declared elsewhere.
        ''' </summary>
        Private estadoMiembroField As CountryMiembroType

        ''' <summary>
        ''' The operation term is kept as plain text, with no date or duration parsing.
        ''' </summary>
        Private plazoOperacionField As String

        ''' <summary>
        ''' Free-text description of the goods. It is not checked for length or content here.
        ''' </summary>
        Private descripcionBienesField As String

        ''' <summary>
        ''' The operator address is stored as one string, not split into parts.
        ''' </summary>
        Private direccionOperadorField As String

        ''' <summary>
        ''' Free text for the invoices or documentation field, passed through as given.
        ''' </summary>
        Private facturasODocumentacionField As String

        ''' <summary>
        ''' External reference text. BienDeInversionType has a member of the same name.
        ''' </summary>
        Private refExternaField As String

        ''' <summary>
        ''' The billing-agreement registration number is held as text, so any leading zeros are
        ''' kept.
        ''' </summary>
        Private numRegistroAcuerdoFacturacionField As String

        ''' <summary>
        ''' Successor-entity block, typed PersonaFisicaJuridicaUnicaESType.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' A Specified companion flag guards this member. If the flag is False, XmlSerializer
        ''' leaves the element out when writing, whatever value this field holds.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType

        ''' <summary>
        ''' Backing field for RegPrevioGGEEoREDEMEoCompetenciaSpecified. It starts False, so a newly
        ''' built object omits the element until the flag is set to True.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean

        '''<comentarios/>
        Public Property TipoOperacion() As OperacionIntracomunitariaTypeTipoOperacion
            Get
                ' Returns the stored operation-type value, as deserialized or as last assigned.
                Return Me.tipoOperacionField
            End Get
            Set(ByVal value As OperacionIntracomunitariaTypeTipoOperacion)
                Me.tipoOperacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property ClaveDeclarado() As OperacionIntracomunitariaTypeClaveDeclarado
            Get
                Return Me.claveDeclaradoField
            End Get
            Set(ByVal value As OperacionIntracomunitariaTypeClaveDeclarado)
                Me.claveDeclaradoField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EstadoMiembro() As CountryMiembroType
            Get
                Return Me.estadoMiembroField
            End Get
            Set(ByVal value As CountryMiembroType)
                Me.estadoMiembroField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property PlazoOperacion() As String
            Get
                ' Returns the term text exactly as received.
                Return Me.plazoOperacionField
            End Get
            Set(ByVal value As String)
                Me.plazoOperacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DescripcionBienes() As String
            Get
                Return Me.descripcionBienesField
            End Get
            Set(ByVal value As String)
                Me.descripcionBienesField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DireccionOperador() As String
            Get
                Return Me.direccionOperadorField
            End Get
            Set(ByVal value As String)
                Me.direccionOperadorField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property FacturasODocumentacion() As String
            Get
                Return Me.facturasODocumentacionField
            End Get
            Set(ByVal value As String)
                Me.facturasODocumentacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set(ByVal value As String)
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
            Get
                ' This value is only meaningful when the Specified flag is True. After a read, a
                ' False flag means the element was absent and this field holds its default.
                Return Me.regPrevioGGEEoREDEMEoCompetenciaField
            End Get
            Set(ByVal value As RegPrevioGGEEoREDEMEoCompetenciaType)
                ' Setting the value alone does not make it serialize. The Specified flag must also
                ' be set, or the element is silently dropped on write.
                Me.regPrevioGGEEoREDEMEoCompetenciaField = value
            End Set
        End Property

        '''<comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property RegPrevioGGEEoREDEMEoCompetenciaSpecified() As Boolean
            Get
                ' XmlSerializer sets this to True when it reads the element. For example, XML that
                ' contains RegPrevioGGEEoREDEMEoCompetencia gives True, and XML without it gives
                ' False.
                Return Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Controls output: True writes the element from RegPrevioGGEEoREDEMEoCompetencia,
                ' and False omits it. The XmlIgnore attribute keeps this flag from being
                ' serialized as an element itself.
                Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class RegistroRespuestaConsultaDetOperIntracomunitariasType

        ''' <summary>
        ''' Invoice identifier of the community type, shared with the capital-goods record.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Intra-community data block, which holds the counterparty and the operation detail.
        ''' </summary>
        Private datosDetOperIntracomunitariasField As RespuestaDetOperIntracomunitariaType

        ''' <summary>
        ''' Presentation block, as in the other records.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status of type EstadoFactura2Type, with no reconciliation fields, unlike the received
        ''' and issued records.
        ''' </summary>
        Private estadoFacturaField As EstadoFactura2Type

        '''<comentarios/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                ' Returns the identifier object. Its issuer is an anonymous-type block whose Item
                ' can be either a NIF or an IDOtro.
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosDetOperIntracomunitarias() As RespuestaDetOperIntracomunitariaType
            Get
                Return Me.datosDetOperIntracomunitariasField
            End Get
            Set(ByVal value As RespuestaDetOperIntracomunitariaType)
                Me.datosDetOperIntracomunitariasField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EstadoFactura() As EstadoFactura2Type
            Get
                ' Returns the record's status, or Nothing if the element was missing.
                Return Me.estadoFacturaField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoFacturaField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
    Partial Public Class IDFacturaComunitariaType

        ''' <summary>
        ''' The issuer block is the anonymous type declared next. Its ID is a choice, unlike the
        ''' NIF-only issuer of the issued-invoice identifier.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaComunitariaTypeIDEmisorFactura

        ''' <summary>
        ''' The invoice series/number is kept as text, exactly as issued.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' The issue date is kept as a String, not a DateTime, so its format is whatever the XML
        ''' carried.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String

        '''<comentarios/>
        Public Property IDEmisorFactura() As IDFacturaComunitariaTypeIDEmisorFactura
            Get
                ' Returns the issuer block, whose Item must be checked by type before use.
                Return Me.iDEmisorFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaTypeIDEmisorFactura)
                Me.iDEmisorFacturaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                ' Returns the raw date text. Callers must parse it to compare dates.
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
    Partial Public Class IDFacturaComunitariaTypeIDEmisorFactura

        ''' <summary>
        ''' Issuer name or business name, as free text.
        ''' </summary>
        Private nombreRazonField As String

        ''' <summary>
        ''' Holds one of two element choices. The attributes on Item choose the element name from
        ''' the runtime type of the value stored here.
        ''' </summary>
        Private itemField As Object

        '''<comentarios/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set(ByVal value As String)
                Me.nombreRazonField = value
            End Set
        End Property

        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)), _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))> _
        Public Property Item() As Object
            Get
                ' Check the type before casting. After a read, a String means an NIF element was
                ' present, an IDOtroType means an IDOtro element was present, and Nothing means
                ' neither was.
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                ' On write, the stored type picks the element: a String value is written as NIF,
                ' and an IDOtroType value is written as IDOtro. A value of any other type cannot
                ' be mapped to either element name.
                Me.itemField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class RegistroRespuestaConsultaBienesType

        ''' <summary>
        ''' Capital-goods record, identified by the same community invoice identifier type as the
        ''' intra-community record.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Capital-goods data block of type BienDeInversionType, declared below.
        ''' </summary>
        Private datosBienInversionField As BienDeInversionType

        ''' <summary>
        ''' Presentation block, as in the other records.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status of type EstadoFactura2Type.
        ''' </summary>
        Private estadoFacturaField As EstadoFactura2Type

        '''<comentarios/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosBienInversion() As BienDeInversionType
            Get
                ' Returns the capital-goods block, or Nothing if it was absent.
                Return Me.datosBienInversionField
            End Get
            Set(ByVal value As BienDeInversionType)
                Me.datosBienInversionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EstadoFactura() As EstadoFactura2Type
            Get
                Return Me.estadoFacturaField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoFacturaField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
    Partial Public Class BienDeInversionType

        ''' <summary>
        ''' Every field in this class is a string except EntidadSucedida. Dates, percentages and
        ''' amounts all pass through as text.
        ''' </summary>
        Private identificacionBienField As String

        ''' <summary>
        ''' The start-of-use date is kept as text, with no parsing.
        ''' </summary>
        Private fechaInicioUtilizacionField As String

        ''' <summary>
        ''' The annual prorata value is a string. No numeric range is enforced here.
        ''' </summary>
        Private prorrataAnualDefinitivaField As String

        ''' <summary>
        ''' The annual regularisation amount is kept as text.
        ''' </summary>
        Private regularizacionAnualDeduccionField As String

        ''' <summary>
        ''' Identification of the delivery, as free text.
        ''' </summary>
        Private identificacionEntregaField As String

        ''' <summary>
        ''' The regularisation-made amount is kept as text.
        ''' </summary>
        Private regularizacionDeduccionEfectuadaField As String

        ''' <summary>
        ''' External reference text, named like the one in OperacionIntracomunitariaType.
        ''' </summary>
        Private refExternaField As String

        ''' <summary>
        ''' The billing-agreement registration number, kept as text.
        ''' </summary>
        Private numRegistroAcuerdoFacturacionField As String

        ''' <summary>
        ''' Successor-entity block, typed PersonaFisicaJuridicaUnicaESType like the other payloads
        ''' in this file.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        '''<comentarios/>
        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set(ByVal value As String)
                Me.identificacionBienField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property FechaInicioUtilizacion() As String
            Get
                Return Me.fechaInicioUtilizacionField
            End Get
            Set(ByVal value As String)
                Me.fechaInicioUtilizacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property ProrrataAnualDefinitiva() As String
            Get
                ' Returns the prorata text unchanged. Callers must convert it to a number
                ' themselves.
                Return Me.prorrataAnualDefinitivaField
            End Get
            Set(ByVal value As String)
                Me.prorrataAnualDefinitivaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property RegularizacionAnualDeduccion() As String
            Get
                Return Me.regularizacionAnualDeduccionField
            End Get
            Set(ByVal value As String)
                Me.regularizacionAnualDeduccionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property IdentificacionEntrega() As String
            Get
                Return Me.identificacionEntregaField
            End Get
            Set(ByVal value As String)
                Me.identificacionEntregaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property RegularizacionDeduccionEfectuada() As String
            Get
                Return Me.regularizacionDeduccionEfectuadaField
            End Get
            Set(ByVal value As String)
                Me.regularizacionDeduccionEfectuadaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set(ByVal value As String)
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class RegistroRespuestaConsultaRecibidasType

        ''' <summary>
        ''' The received-invoice identifier uses IDFacturaRecibidaType, declared elsewhere.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaType

        ''' <summary>
        ''' The received-invoice data block uses FacturaRespuestaRecibidaType, declared elsewhere.
        ''' </summary>
        Private datosFacturaRecibidaField As FacturaRespuestaRecibidaType

        ''' <summary>
        ''' Presentation block, as in the other records.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status uses EstadoFacturaType, which adds reconciliation state and its timestamp to the
        ''' EstadoFactura2Type fields.
        ''' </summary>
        Private estadoFacturaField As EstadoFacturaType

        ''' <summary>
        ''' Mismatch figures from the counterparty, typed DatosDescuadreContraparteType. Only the
        ''' received and issued records carry this block.
        ''' </summary>
        Private datosDescuadreContraparteField As DatosDescuadreContraparteType

        '''<comentarios/>
        Public Property IDFactura() As IDFacturaRecibidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosFacturaRecibida() As FacturaRespuestaRecibidaType
            Get
                Return Me.datosFacturaRecibidaField
            End Get
            Set(ByVal value As FacturaRespuestaRecibidaType)
                Me.datosFacturaRecibidaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EstadoFactura() As EstadoFacturaType
            Get
                ' Returns the extended status object. Read EstadoCuadre from it only when
                ' EstadoCuadreSpecified is True.
                Return Me.estadoFacturaField
            End Get
            Set(ByVal value As EstadoFacturaType)
                Me.estadoFacturaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosDescuadreContraparte() As DatosDescuadreContraparteType
            Get
                ' Returns the mismatch block, or Nothing when the response had none for this
                ' record.
                Return Me.datosDescuadreContraparteField
            End Get
            Set(ByVal value As DatosDescuadreContraparteType)
                Me.datosDescuadreContraparteField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Partial Public Class EstadoFacturaType

        ''' <summary>
        ''' The reconciliation state is guarded by EstadoCuadreSpecified. If that flag is False,
        ''' this member is not written.
        ''' </summary>
        Private estadoCuadreField As EstadoCuadreType

        ''' <summary>
        ''' Starts False. XmlSerializer sets it to True when an EstadoCuadre element is read.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' The reconciliation timestamp is kept as text. It is not guarded by the Specified flag,
        ''' so it is written whenever it is not Nothing.
        ''' </summary>
        Private timestampEstadoCuadreField As String

        ''' <summary>
        ''' Last-modified timestamp as text, matching the same member in EstadoFactura2Type.
        ''' </summary>
        Private timestampUltimaModificacionField As String

        ''' <summary>
        ''' Registration status, typed the same as in EstadoFactura2Type.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType1

        ''' <summary>
        ''' Mapped to xs:integer through the DataType on its property, but held as text.
        ''' </summary>
        Private codigoErrorRegistroField As String

        ''' <summary>
        ''' Free-text error description.
        ''' </summary>
        Private descripcionErrorRegistroField As String

        '''<comentarios/>
        Public Property EstadoCuadre() As EstadoCuadreType
            Get
                ' Without the Specified flag, this getter cannot tell an absent element from one
                ' that carried the default value. For example, after reading XML with no
                ' EstadoCuadre element, the flag is False and this returns the field's default.
                Return Me.estadoCuadreField
            End Get
            Set(ByVal value As EstadoCuadreType)
                ' Assigning a value does not set EstadoCuadreSpecified. Both must be set for the
                ' element to be written.
                Me.estadoCuadreField = value
            End Set
        End Property

        '''<comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                ' Tells whether EstadoCuadre was present on read, or whether it should be written
                ' on output.
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting True while EstadoCuadre still holds its default writes that default
                ' value into the XML.
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        '''<comentarios/>
        Public Property TimestampEstadoCuadre() As String
            Get
                Return Me.timestampEstadoCuadreField
            End Get
            Set(ByVal value As String)
                Me.timestampEstadoCuadreField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property TimestampUltimaModificacion() As String
            Get
                Return Me.timestampUltimaModificacionField
            End Get
            Set(ByVal value As String)
                Me.timestampUltimaModificacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType1
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroALVIRIOType1)
                Me.estadoRegistroField = value
            End Set
        End Property

        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                ' Returns the error code text. An integer-valued code still has to be converted by
                ' the caller.
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class DatosDescuadreContraparteType

        ''' <summary>
        ''' Every sum in this class is a string. No totals are computed or checked against each
        ''' other here.
        ''' </summary>
        Private sumBaseImponibleISPField As String

        ''' <summary>
        ''' Taxable-base sum, kept as text.
        ''' </summary>
        Private sumBaseImponibleField As String

        ''' <summary>
        ''' Quota sum, kept as text.
        ''' </summary>
        Private sumCuotaField As String

        ''' <summary>
        ''' Equivalence-surcharge quota sum, kept as text.
        ''' </summary>
        Private sumCuotaRecargoEquivalenciaField As String

        ''' <summary>
        ''' Total amount, kept as text. Nothing here ties it to the sums above.
        ''' </summary>
        Private importeTotalField As String

        '''<comentarios/>
        Public Property SumBaseImponibleISP() As String
            Get
                ' Returns the sum exactly as deserialized. Callers must parse it before doing any
                ' arithmetic.
                Return Me.sumBaseImponibleISPField
            End Get
            Set(ByVal value As String)
                Me.sumBaseImponibleISPField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property SumBaseImponible() As String
            Get
                Return Me.sumBaseImponibleField
            End Get
            Set(ByVal value As String)
                Me.sumBaseImponibleField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property SumCuota() As String
            Get
                Return Me.sumCuotaField
            End Get
            Set(ByVal value As String)
                Me.sumCuotaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property SumCuotaRecargoEquivalencia() As String
            Get
                Return Me.sumCuotaRecargoEquivalenciaField
            End Get
            Set(ByVal value As String)
                Me.sumCuotaRecargoEquivalenciaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
    Partial Public Class RegistroRespuestaConsultaEmitidasType

        ''' <summary>
        ''' The issued-invoice identifier uses IDFacturaExpedidaType, declared below.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaType

        ''' <summary>
        ''' The issued-invoice data block uses FacturaRespuestaExpedidaType, declared elsewhere.
        ''' </summary>
        Private datosFacturaEmitidaField As FacturaRespuestaExpedidaType

        ''' <summary>
        ''' Presentation block, as in every record class.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Extended status with reconciliation fields, the same type the received record uses.
        ''' </summary>
        Private estadoFacturaField As EstadoFacturaType

        ''' <summary>
        ''' Counterparty mismatch figures, typed like those of the received record.
        ''' </summary>
        Private datosDescuadreContraparteField As DatosDescuadreContraparteType

        '''<comentarios/>
        Public Property IDFactura() As IDFacturaExpedidaType
            Get
                ' Returns the identifier, whose issuer holds only a NIF.
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaExpedidaType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosFacturaEmitida() As FacturaRespuestaExpedidaType
            Get
                Return Me.datosFacturaEmitidaField
            End Get
            Set(ByVal value As FacturaRespuestaExpedidaType)
                Me.datosFacturaEmitidaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property EstadoFactura() As EstadoFacturaType
            Get
                Return Me.estadoFacturaField
            End Get
            Set(ByVal value As EstadoFacturaType)
                Me.estadoFacturaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property DatosDescuadreContraparte() As DatosDescuadreContraparteType
            Get
                Return Me.datosDescuadreContraparteField
            End Get
            Set(ByVal value As DatosDescuadreContraparteType)
                Me.datosDescuadreContraparteField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
    Partial Public Class IDFacturaExpedidaType

        ''' <summary>
        ''' The issuer block is the NIF-only anonymous type declared next.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaExpedidaTypeIDEmisorFactura

        ''' <summary>
        ''' Series/number of the invoice, or of the first invoice when
        ''' NumSerieFacturaEmisorResumenFin is also set.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' The end series/number is kept as text. A Nothing value is left out when the object is
        ''' written.
        ''' </summary>
        Private numSerieFacturaEmisorResumenFinField As String

        ''' <summary>
        ''' The issue date is kept as text, with no date parsing.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String

        '''<comentarios/>
        Public Property IDEmisorFactura() As IDFacturaExpedidaTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set(ByVal value As IDFacturaExpedidaTypeIDEmisorFactura)
                Me.iDEmisorFacturaField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property NumSerieFacturaEmisorResumenFin() As String
            Get
                ' Returns the end series/number text, or Nothing if the XML had none.
                Return Me.numSerieFacturaEmisorResumenFinField
            End Get
            Set(ByVal value As String)
                Me.numSerieFacturaEmisorResumenFinField = value
            End Set
        End Property

        '''<comentarios/>
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class

    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
    Partial Public Class IDFacturaExpedidaTypeIDEmisorFactura

        ''' <summary>
        ''' Unlike IDFacturaComunitariaTypeIDEmisorFactura, this issuer has no name and no IDOtro
        ''' choice. Only the NIF string is carried.
        ''' </summary>
        Private nIFField As String

        '''<comentarios/>
        Public Property NIF() As String
            Get
                ' Returns the NIF text exactly as received, with no format check.
                Return Me.nIFField
            End Get
            Set(ByVal value As String)
                Me.nIFField = value
            End Set
        End Property
    End Class

End Namespace
