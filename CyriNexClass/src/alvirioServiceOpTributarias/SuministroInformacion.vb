' Defines the data classes that XmlSerializer turns into XML query messages. RegistroAlvirio is
' the base class, and it carries PeriodoLiquidacion. Six LRFiltro classes derive from it. Each one
' adds optional criteria and ends with a ClavePaginacion member. No class has any logic; each
' property only reads or writes its own backing field. The serializer writes the base member first
' and then each subclass's properties in the order they are declared. It leaves out every
' reference member set to Nothing and every member whose companion Specified flag is False, so the
' caller decides what gets sent only by filling these properties.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alvirioServiceOpTributarias

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroAgenciasViajesType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroCobrosMetalicoType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroOperacionesSegurosType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroDetOperIntracomunitariasType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroBienInversionType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroRecibidasType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroEmitidasType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaOperacionIntracomunitariaType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LROperacionIntracomunitariaType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaRegistroLROperacionesSegurosType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LROperacionesSegurosType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaCobrosMetalicoType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRCobrosMetalicoType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaAgenciasViajesType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRAgenciasViajesType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaBienesInversionType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBienesInversionType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaRecibidasType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFacturasRecibidasType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaExpedidasType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRfacturasEmitidasType)), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/a" & _
        "eat/ssii/fact/ws/SuministroInformacion.xsd")>
    Public Class RegistroAlvirio

        ''' <summary>
        ''' Every filter and record type inherits from this class. The XmlInclude list above lets a
        ''' slot typed as RegistroAlvirio carry any of them, tagged with xsi:type. A new subclass left
        ''' off that list fails when it is serialized. PeriodoLiquidacion belongs to this class's
        ''' SuministroInformacion namespace, so it is written in that namespace even inside a
        ''' ConsultaLR filter. It is also written before any member of the subclass.
        ''' </summary>
        Private periodoLiquidacionField As RegistroAlvirioPeriodoLiquidacion

        '''<remarks/>
        Public Property PeriodoLiquidacion() As RegistroAlvirioPeriodoLiquidacion
            Get
                ' Nothing here means no PeriodoLiquidacion element is written, whichever subclass
                ' is being serialized.
                Return Me.periodoLiquidacionField
            End Get
            Set(value As RegistroAlvirioPeriodoLiquidacion)
                ' The value is stored as given, with no check, so a filter built without setting
                ' it leaves the field Nothing.
                Me.periodoLiquidacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/a" & _
        "eat/ssii/fact/ws/ConsultaLR.xsd")>
    Public Class LRFiltroAgenciasViajesType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' The order of the properties below sets the order of the elements. After the base
        ''' PeriodoLiquidacion, the XML holds Contraparte, then FechaPresentacion, then
        ''' RegistroModificado, then ClavePaginacion. Reordering the properties reorders the output.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType

        ''' <summary>
        ''' This field uses RangoFechaPresentacionType, the same range type that the Recibidas and
        ''' Emitidas filters use for both FechaPresentacion and FechaCuadre.
        ''' </summary>
        Private fechaPresentacionField As RangoFechaPresentacionType

        ''' <summary>
        ''' The reference-typed members are left out when they are Nothing. This member instead
        ''' depends on the companion flag declared next.
        ''' </summary>
        Private registroModificadoField As FacturaModificadaType

        ''' <summary>
        ''' This flag pairs with RegistroModificado through the XmlSerializer naming rule: the
        ''' member name followed by Specified. The element is written only when the flag is True. On
        ''' deserialization the serializer sets it True when the element is present.
        ''' </summary>
        Private registroModificadoFieldSpecified As Boolean

        ''' <summary>
        ''' ClavePaginacion uses a nested type that belongs only to this filter, so a key object
        ''' built for another filter class cannot be assigned here.
        ''' </summary>
        Private clavePaginacionField As LRFiltroAgenciasViajesTypeClavePaginacion

        '''<remarks/>
        Public Property Contraparte() As ContraparteConsultaType
            Get
                Return Me.contraparteField
            End Get
            Set(value As ContraparteConsultaType)
                ' Assigning Nothing removes the Contraparte element from the next serialization.
                ' No other member depends on it.
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set(value As RangoFechaPresentacionType)
                ' Assigning Nothing leaves out FechaPresentacion, so the date range is not used as
                ' a criterion in the message.
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RegistroModificado() As FacturaModificadaType
            Get
                Return Me.registroModificadoField
            End Get
            Set(value As FacturaModificadaType)
                ' Assigning a value here does not put it in the XML by itself. For example, with
                ' RegistroModificado set and RegistroModificadoSpecified still False, the output
                ' has no RegistroModificado element at all.
                Me.registroModificadoField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property RegistroModificadoSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML. The serializer only reads it to
                ' decide whether RegistroModificado is written.
                Return Me.registroModificadoFieldSpecified
            End Get
            Set(value As Boolean)
                ' Setting this to False after deserialization drops RegistroModificado from any
                ' copy that is serialized again, even though the value stays stored in the field.
                Me.registroModificadoFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As LRFiltroAgenciasViajesTypeClavePaginacion
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As LRFiltroAgenciasViajesTypeClavePaginacion)
                ' ClavePaginacion is written last, after every other member of this filter.
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/a" & _
        "eat/ssii/fact/ws/ConsultaLR.xsd")>
    Public Class LRFiltroCobrosMetalicoType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Same member layout as LRFiltroAgenciasViajesType, except that the third element is named
        ''' CobroModificado and ClavePaginacion has its own nested type. Code that fills both
        ''' filters must use the right property name for each.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType

        Private fechaPresentacionField As RangoFechaPresentacionType

        Private cobroModificadoField As FacturaModificadaType

        ''' <summary>
        ''' This flag controls whether CobroModificado is written, by the same Specified naming
        ''' rule. If either property is renamed without the other, the pairing stops working and no
        ''' error is raised.
        ''' </summary>
        Private cobroModificadoFieldSpecified As Boolean

        ''' <summary>
        ''' This type is separate from the AgenciasViajes key type, even though the two filters are
        ''' otherwise parallel.
        ''' </summary>
        Private clavePaginacionField As LRFiltroCobrosMetalicoTypeClavePaginacion

        '''<remarks/>
        Public Property Contraparte() As ContraparteConsultaType
            Get
                Return Me.contraparteField
            End Get
            Set(value As ContraparteConsultaType)
                ' Nothing leaves out the Contraparte element; any other value is written exactly
                ' as stored.
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set(value As RangoFechaPresentacionType)
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CobroModificado() As FacturaModificadaType
            Get
                Return Me.cobroModificadoField
            End Get
            Set(value As FacturaModificadaType)
                ' CobroModificadoSpecified must also be set True before this value is written.
                Me.cobroModificadoField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CobroModificadoSpecified() As Boolean
            Get
                Return Me.cobroModificadoFieldSpecified
            End Get
            Set(value As Boolean)
                ' When a received message is deserialized, this is set True only if
                ' CobroModificado was present. A default-constructed instance leaves it False.
                Me.cobroModificadoFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As LRFiltroCobrosMetalicoTypeClavePaginacion
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As LRFiltroCobrosMetalicoTypeClavePaginacion)
                ' The value is stored as given, and it is written as the final element of the
                ' filter.
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/a" & _
        "eat/ssii/fact/ws/ConsultaLR.xsd")>
    Public Class LRFiltroDetOperIntracomunitariasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' This filter uses IDFactura instead of Contraparte. Its type, IDFacturaConsulta1Type, is
        ''' shared with the BienInversion and Recibidas filters; the Emitidas filter uses
        ''' IDFacturaConsulta2Type.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta1Type

        Private fechaPresentacionField As RangoFechaPresentacionType

        ''' <summary>
        ''' FacturaModificada takes the place of the RegistroModificado and CobroModificado elements
        ''' of the first two filters, and it follows the same Specified rule.
        ''' </summary>
        Private facturaModificadaField As FacturaModificadaType

        Private facturaModificadaFieldSpecified As Boolean

        ''' <summary>
        ''' ClavePaginacion here is typed as IDFacturaComunitariaType, a top-level type rather than
        ''' one nested for this filter.
        ''' </summary>
        Private clavePaginacionField As IDFacturaComunitariaType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaConsulta1Type
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaConsulta1Type)
                ' Nothing leaves out IDFactura, so the message then relies on the other members
                ' for its criteria.
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set(value As RangoFechaPresentacionType)
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                Return Me.facturaModificadaField
            End Get
            Set(value As FacturaModificadaType)
                ' FacturaModificadaSpecified must also be True, or this value is skipped when
                ' serializing.
                Me.facturaModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set(value As Boolean)
                ' XmlIgnore keeps the flag out of the XML. The serializer reads it only to decide
                ' whether FacturaModificada is written.
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As IDFacturaComunitariaType
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As IDFacturaComunitariaType)
                ' The value is written last, after FacturaModificada.
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/a" & _
        "eat/ssii/fact/ws/ConsultaLR.xsd")>
    Public Class LRFiltroBienInversionType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' The elements come in this order after the base PeriodoLiquidacion: IDFactura,
        ''' FechaPresentacion, FacturaModificada, IdentificacionBien, ClavePaginacion.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta1Type

        Private fechaPresentacionField As RangoFechaPresentacionType

        Private facturaModificadaField As FacturaModificadaType

        ''' <summary>
        ''' This flag gates FacturaModificada in the same way as in the other filters. It is False
        ''' until it is set or until deserialization finds the element.
        ''' </summary>
        Private facturaModificadaFieldSpecified As Boolean

        ''' <summary>
        ''' A plain String with no Specified flag. Nothing leaves the element out, and any other
        ''' string is written as its text content.
        ''' </summary>
        Private identificacionBienField As String

        ''' <summary>
        ''' ClavePaginacion is typed as ClavePaginacionBienType, which differs from every other
        ''' filter's key type, so a key taken from another filter cannot be assigned here.
        ''' </summary>
        Private clavePaginacionField As ClavePaginacionBienType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaConsulta1Type
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaConsulta1Type)
                ' Nothing leaves out IDFactura.
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set(value As RangoFechaPresentacionType)
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                Return Me.facturaModificadaField
            End Get
            Set(value As FacturaModificadaType)
                ' FacturaModificadaSpecified must also be True, or this value is not serialized.
                Me.facturaModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set(value As Boolean)
                ' Setting this to False suppresses FacturaModificada without clearing the stored
                ' value.
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set(value As String)
                ' This setter neither trims nor validates the string. Length and format are not
                ' checked anywhere in this class.
                Me.identificacionBienField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As ClavePaginacionBienType
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As ClavePaginacionBienType)
                ' The value is written as the final element, after IdentificacionBien.
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/a" & _
        "eat/ssii/fact/ws/ConsultaLR.xsd")>
    Public Class LRFiltroRecibidasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Adds FechaCuadre and EstadoCuadre to the IDFactura-based layout. The element order is
        ''' IDFactura, FechaPresentacion, FechaCuadre, FacturaModificada, EstadoCuadre,
        ''' ClavePaginacion.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta1Type

        Private fechaPresentacionField As RangoFechaPresentacionType

        ''' <summary>
        ''' Reuses RangoFechaPresentacionType, so FechaCuadre has the same shape of range as
        ''' FechaPresentacion; only the element name differs.
        ''' </summary>
        Private fechaCuadreField As RangoFechaPresentacionType

        Private facturaModificadaField As FacturaModificadaType

        Private facturaModificadaFieldSpecified As Boolean

        ''' <summary>
        ''' EstadoCuadre has its own Specified flag, so it is independent of FacturaModificada:
        ''' either one, both or neither can be written.
        ''' </summary>
        Private estadoCuadreField As EstadoCuadreType

        ''' <summary>
        ''' For example, with EstadoCuadre assigned, EstadoCuadreSpecified True and
        ''' FacturaModificadaSpecified False, the output holds EstadoCuadre but no FacturaModificada
        ''' element.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' ClavePaginacion is typed as IDFacturaRecibidaNombreBCType. The Emitidas filter uses a
        ''' different key type, so a key object cannot be shared between the two filters.
        ''' </summary>
        Private clavePaginacionField As IDFacturaRecibidaNombreBCType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaConsulta1Type
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaConsulta1Type)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set(value As RangoFechaPresentacionType)
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaCuadre() As RangoFechaPresentacionType
            Get
                Return Me.fechaCuadreField
            End Get
            Set(value As RangoFechaPresentacionType)
                ' Nothing leaves out FechaCuadre, whatever FechaPresentacion holds.
                Me.fechaCuadreField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                Return Me.facturaModificadaField
            End Get
            Set(value As FacturaModificadaType)
                ' FacturaModificadaSpecified must also be True for this value to appear.
                Me.facturaModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set(value As Boolean)
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreType
            Get
                Return Me.estadoCuadreField
            End Get
            Set(value As EstadoCuadreType)
                ' EstadoCuadreSpecified must also be True for this value to appear.
                Me.estadoCuadreField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set(value As Boolean)
                ' XmlIgnore keeps this flag out of the XML. On deserialization it is set True only
                ' when EstadoCuadre was present.
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As IDFacturaRecibidaNombreBCType)
                ' The value is written last, after EstadoCuadre.
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/a" & _
        "eat/ssii/fact/ws/ConsultaLR.xsd")>
    Public Class LRFiltroEmitidasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' This is the only filter that has both IDFactura and Contraparte, and the only one whose
        ''' IDFactura is typed IDFacturaConsulta2Type. The element order is IDFactura, Contraparte,
        ''' FechaPresentacion, FechaCuadre, FacturaModificada, EstadoCuadre, ClavePaginacion.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta2Type

        ''' <summary>
        ''' Contraparte sits between IDFactura and FechaPresentacion, so moving this property
        ''' changes where the element is written.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType

        Private fechaPresentacionField As RangoFechaPresentacionType

        Private fechaCuadreField As RangoFechaPresentacionType

        Private facturaModificadaField As FacturaModificadaType

        ''' <summary>
        ''' This flag gates FacturaModificada under the same naming rule as the other filters.
        ''' </summary>
        Private facturaModificadaFieldSpecified As Boolean

        Private estadoCuadreField As EstadoCuadreType

        ''' <summary>
        ''' This flag gates EstadoCuadre independently of the FacturaModificada flag.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' ClavePaginacion is typed as IDFacturaExpedidaBCType, unlike the key type of the
        ''' Recibidas filter.
        ''' </summary>
        Private clavePaginacionField As IDFacturaExpedidaBCType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaConsulta2Type
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaConsulta2Type)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Contraparte() As ContraparteConsultaType
            Get
                Return Me.contraparteField
            End Get
            Set(value As ContraparteConsultaType)
                ' Nothing leaves out Contraparte; setting it does not affect whether IDFactura is
                ' written.
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set(value As RangoFechaPresentacionType)
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaCuadre() As RangoFechaPresentacionType
            Get
                Return Me.fechaCuadreField
            End Get
            Set(value As RangoFechaPresentacionType)
                Me.fechaCuadreField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                Return Me.facturaModificadaField
            End Get
            Set(value As FacturaModificadaType)
                ' FacturaModificadaSpecified must also be True, or this value is skipped.
                Me.facturaModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set(value As Boolean)
                ' Setting this to False suppresses FacturaModificada without clearing the stored
                ' value.
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreType
            Get
                Return Me.estadoCuadreField
            End Get
            Set(value As EstadoCuadreType)
                ' EstadoCuadreSpecified must also be True, or this value is skipped.
                Me.estadoCuadreField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set(value As Boolean)
                ' Setting this to False suppresses EstadoCuadre without clearing the stored value.
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As IDFacturaExpedidaBCType
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As IDFacturaExpedidaBCType)
                ' The value is stored as given and written as the final element of this filter.
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

End Namespace
