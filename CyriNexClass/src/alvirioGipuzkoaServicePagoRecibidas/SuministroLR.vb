' Maps XML query filters and records to .NET objects for XmlSerializer. RegistroAlvirio carries a
' PeriodoLiquidacion, and every class here except RegistroAlvirio itself and the anonymous element
' classes inherits it and adds its own elements. The LRFiltro classes are in the ConsultaLR schema
' namespace, the other LR classes in the SuministroLR namespace, and the base and its period in
' the SuministroInformacion namespace, so one serialized object mixes namespaces. Properties only
' store and return fields, with no checks. Element names come from property names, element order
' follows declaration order, and several optional members are gated by companion Specified flags
' that the serializer reads and sets.
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServicePagoRecibidas

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroOperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroDetOperIntracomunitariasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroBienInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroEmitidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaOperacionIntracomunitariaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LROperacionIntracomunitariaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaRegistroLROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRCobrosMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFacturasRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRBajaExpedidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LRfacturasEmitidasType)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Partial Public Class RegistroAlvirio

        ''' <summary>
        ''' Base of every record and filter in this file. The XmlInclude list above lets
        ''' XmlSerializer write and read any listed subclass through a member typed as RegistroAlvirio,
        ''' tagging it with xsi:type. A subclass left off that list makes serialization through the
        ''' base type throw InvalidOperationException. PeriodoLiquidacion is written before any
        ''' subclass member, because the serializer emits base class members first.
        ''' </summary>
        Private periodoLiquidacionField As RegistroAlvirioPeriodoLiquidacion

        '''<remarks/>
        Public Property PeriodoLiquidacion() As RegistroAlvirioPeriodoLiquidacion
            Get
                ' Returns the stored period unchanged, which is Nothing until a caller assigns
                ' one. Because RegistroAlvirioPeriodoLiquidacion is a class, Nothing here means
                ' the serializer writes no PeriodoLiquidacion element. On reading, the property
                ' also stays Nothing when that element is absent from the input.
                Return Me.periodoLiquidacionField
            End Get
            Set
                ' Assignment does no checking and accepts Nothing. No XmlElement attribute renames
                ' the member, so the element name is the property name. Renaming this property
                ' therefore changes both the XML that is written and the XML that is expected on
                ' reading.
                Me.periodoLiquidacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Partial Public Class RegistroAlvirioPeriodoLiquidacion

        ''' <summary>
        ''' AnonymousType gives this class no schema type name of its own. It exists only as the
        ''' content of the PeriodoLiquidacion element and cannot be chosen through xsi:type.
        ''' Ejercicio is held as a String, so the serializer writes the text exactly as assigned and
        ''' reads it back without parsing. Padding or leading zeros survive a round trip, no numeric
        ''' range is enforced, and Nothing omits the element.
        ''' </summary>
        Private ejercicioField As String

        ''' <summary>
        ''' Periodo has no PeriodoSpecified companion, so XmlSerializer checks no flag before
        ''' handling it. The member is written under the serializer's normal rules for its type,
        ''' whatever the field holds at that moment.
        ''' </summary>
        Private periodoField As TipoPeriodoType

        '''<remarks/>
        Public Property Ejercicio() As String
            Get
                ' Getter and setter do no conversion. This class carries the SuministroInformacion
                ' namespace in its XmlType attribute, the same namespace as the RegistroAlvirio
                ' base.
                Return Me.ejercicioField
            End Get
            Set
                ' Assigning Nothing is allowed and removes the Ejercicio element from the next
                ' serialization.
                Me.ejercicioField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Periodo() As TipoPeriodoType
            Get
                ' Returns the stored value unchanged. Nothing in this class checks that Periodo
                ' and Ejercicio agree with each other.
                Return Me.periodoField
            End Get
            Set
                ' Any TipoPeriodoType value is stored without a range check on this side of the
                ' serialization.
                Me.periodoField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroAgenciasViajesType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' The members are written after the inherited PeriodoLiquidacion, in declaration order:
        ''' Contraparte, FechaPresentacion, RegistroModificado, ClavePaginacion. Reordering these
        ''' properties reorders the XML elements. This Contraparte is declared as
        ''' ContraparteConsultaType, a different declared type from the PersonaFisicaJuridicaType
        ''' Contraparte inside ClavePaginacion.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType

        ''' <summary>
        ''' RangoFechaPresentacionType is also the declared type of FechaCuadre in the Recibidas and
        ''' Emitidas filters, so a range built for one fits the other.
        ''' </summary>
        Private fechaPresentacionField As RangoFechaPresentacionType

        ''' <summary>
        ''' RegistroModificado is written only when RegistroModificadoSpecified is True. Assigning
        ''' this field alone does not set that flag.
        ''' </summary>
        Private registroModificadoField As FacturaModificadaType

        ''' <summary>
        ''' XmlSerializer treats a public Boolean named after a member plus Specified as that
        ''' member's presence flag. On writing, False drops the element even if a value was set. On
        ''' reading, the serializer sets the flag True when the element appears. Example:
        ''' RegistroModificado is assigned and the flag is left at its default False, so the XML has
        ''' no RegistroModificado element. Setting the flag True makes the element appear.
        ''' </summary>
        Private registroModificadoFieldSpecified As Boolean

        ''' <summary>
        ''' Holds the anonymous class defined next. It is Nothing by default, and then no
        ''' ClavePaginacion element is written. On reading it stays Nothing unless the element is
        ''' present.
        ''' </summary>
        Private clavePaginacionField As LRFiltroAgenciasViajesTypeClavePaginacion

        '''<remarks/>
        Public Property Contraparte() As ContraparteConsultaType
            Get
                ' Returns the field directly. Nothing is created on first access, so on a fresh
                ' object this returns the field's default.
                Return Me.contraparteField
            End Get
            Set
                ' The setter stores whatever it receives, with no validation.
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                ' An absent FechaPresentacion element on read leaves this field at its default.
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RegistroModificado() As FacturaModificadaType
            Get
                ' The getter ignores RegistroModificadoSpecified. It returns the stored value even
                ' when the flag is False and the element would not be written.
                Return Me.registroModificadoField
            End Get
            Set
                ' Setting a value leaves RegistroModificadoSpecified untouched. A caller building
                ' this filter must set both for the element to be sent.
                Me.registroModificadoField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RegistroModificadoSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag from becoming an XML element itself. It only steers
                ' whether RegistroModificado is written, and reflects whether it was read.
                Return Me.registroModificadoFieldSpecified
            End Get
            Set
                ' Setting the flag True when RegistroModificado was never assigned writes whatever
                ' default that field holds.
                Me.registroModificadoFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As LRFiltroAgenciasViajesTypeClavePaginacion
            Get
                ' Returns the nested paging object, or Nothing when unset.
                Return Me.clavePaginacionField
            End Get
            Set
                ' Assigning Nothing removes the ClavePaginacion element from the output.
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroAgenciasViajesTypeClavePaginacion

        ''' <summary>
        ''' This is an anonymous type in the ConsultaLR namespace. It appears only as the content of
        ''' the filter's ClavePaginacion element and cannot stand in for another type through
        ''' xsi:type. Its single member is a PersonaFisicaJuridicaType, not the filter's
        ''' ContraparteConsultaType.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                ' Stored as given. Nothing omits the only child, which can leave an empty
                ' ClavePaginacion element when the paging object itself is set.
                Me.contraparteField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroCobrosMetalicoType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Same layout as LRFiltroAgenciasViajesType, element for element, except that the
        ''' flag-gated member is named CobroModificado, so that element name differs. The two
        ''' classes share only RegistroAlvirio, so a change to one does not reach the other.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType

        Private fechaPresentacionField As RangoFechaPresentacionType

        ''' <summary>
        ''' CobroModificado is written only when CobroModificadoSpecified is True. After reading,
        ''' that flag tells whether the element was present, which the field alone may not show.
        ''' </summary>
        Private cobroModificadoField As FacturaModificadaType

        ''' <summary>
        ''' The serializer sets this flag when it reads a CobroModificado element. It is never set
        ''' by assigning CobroModificado.
        ''' </summary>
        Private cobroModificadoFieldSpecified As Boolean

        ''' <summary>
        ''' Its own anonymous class, not the AgenciasViajes one, although both hold only a
        ''' PersonaFisicaJuridicaType Contraparte. The two cannot be assigned to each other.
        ''' </summary>
        Private clavePaginacionField As LRFiltroCobrosMetalicoTypeClavePaginacion

        '''<remarks/>
        Public Property Contraparte() As ContraparteConsultaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CobroModificado() As FacturaModificadaType
            Get
                ' Returns the stored value regardless of CobroModificadoSpecified.
                Return Me.cobroModificadoField
            End Get
            Set
                ' Callers must also set CobroModificadoSpecified to True, or this value is not
                ' serialized.
                Me.cobroModificadoField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CobroModificadoSpecified() As Boolean
            Get
                ' Default False, so a freshly built filter omits CobroModificado.
                Return Me.cobroModificadoFieldSpecified
            End Get
            Set
                Me.cobroModificadoFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As LRFiltroCobrosMetalicoTypeClavePaginacion
            Get
                ' Nothing when unset, in which case no ClavePaginacion element is written.
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroCobrosMetalicoTypeClavePaginacion

        ''' <summary>
        ''' Anonymous paging class, shaped like the AgenciasViajes one but a separate type with the
        ''' same Contraparte element.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroOperacionesSegurosType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Element order is Contraparte, ClaveOperacion, FechaPresentacion, OperacionModificada,
        ''' ClavePaginacion. This is the only filter here with two flag-gated members, and each flag
        ''' works independently.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType

        ''' <summary>
        ''' ClaveOperacion is written only when ClaveOperacionSpecified is True.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' Example: ClaveOperacionSpecified True and OperacionModificadaSpecified False produce a
        ''' ClaveOperacion element and no OperacionModificada element, whatever OperacionModificada
        ''' holds.
        ''' </summary>
        Private claveOperacionFieldSpecified As Boolean

        Private fechaPresentacionField As RangoFechaPresentacionType

        ''' <summary>
        ''' Gated by OperacionModificadaSpecified, which is separate from the ClaveOperacion flag.
        ''' </summary>
        Private operacionModificadaField As FacturaModificadaType

        Private operacionModificadaFieldSpecified As Boolean

        ''' <summary>
        ''' Paging class with two members, both written without Specified gates.
        ''' </summary>
        Private clavePaginacionField As LRFiltroOperacionesSegurosTypeClavePaginacion

        '''<remarks/>
        Public Property Contraparte() As ContraparteConsultaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                ' Returns the stored value even when ClaveOperacionSpecified is False.
                Return Me.claveOperacionField
            End Get
            Set
                ' Leaves ClaveOperacionSpecified unchanged, so setting a key alone does not put it
                ' in the XML.
                Me.claveOperacionField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClaveOperacionSpecified() As Boolean
            Get
                ' XmlIgnore: this flag is never an element. The serializer reads it on writing and
                ' sets it on reading.
                Return Me.claveOperacionFieldSpecified
            End Get
            Set
                Me.claveOperacionFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property OperacionModificada() As FacturaModificadaType
            Get
                ' Returns the stored value whether or not OperacionModificadaSpecified is set.
                Return Me.operacionModificadaField
            End Get
            Set
                ' Pair this with OperacionModificadaSpecified = True for the value to be written.
                Me.operacionModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OperacionModificadaSpecified() As Boolean
            Get
                ' Default False, so OperacionModificada is omitted unless a caller opts in.
                Return Me.operacionModificadaFieldSpecified
            End Get
            Set
                Me.operacionModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As LRFiltroOperacionesSegurosTypeClavePaginacion
            Get
                ' Nothing when unset, and then no paging element is produced.
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroOperacionesSegurosTypeClavePaginacion

        ''' <summary>
        ''' Anonymous paging class in ConsultaLR. Its Contraparte is a PersonaFisicaJuridicaType,
        ''' not the filter's ContraparteConsultaType.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' This ClaveOperacion has no Specified companion, unlike the filter's own ClaveOperacion,
        ''' so no flag gates it inside the paging element.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set
                Me.claveOperacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroDetOperIntracomunitariasType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Identifies the invoice by IDFacturaConsulta1Type, the same type used in the
        ''' BienInversion and Recibidas filters. Element order is IDFactura, FechaPresentacion,
        ''' FacturaModificada, ClavePaginacion.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta1Type

        Private fechaPresentacionField As RangoFechaPresentacionType

        ''' <summary>
        ''' FacturaModificada is written only when FacturaModificadaSpecified is True.
        ''' </summary>
        Private facturaModificadaField As FacturaModificadaType

        ''' <summary>
        ''' The serializer sets this flag when it reads a FacturaModificada element. Assigning
        ''' FacturaModificada does not set it.
        ''' </summary>
        Private facturaModificadaFieldSpecified As Boolean

        ''' <summary>
        ''' Paging here uses IDFacturaComunitariaType, not a dedicated nested class. That is the
        ''' declared type of IDFactura in LROperacionIntracomunitariaType,
        ''' LRBajaOperacionIntracomunitariaType, LRBienesInversionType and
        ''' LRBajaBienesInversionType, so an identifier taken from one of those fits here.
        ''' </summary>
        Private clavePaginacionField As IDFacturaComunitariaType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaConsulta1Type
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                ' Returns the stored value regardless of FacturaModificadaSpecified.
                Return Me.facturaModificadaField
            End Get
            Set
                ' Also set FacturaModificadaSpecified to True, or this value is not written.
                Me.facturaModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As IDFacturaComunitariaType
            Get
                ' Returns the stored paging identifier. Nothing means no ClavePaginacion element
                ' when the type is a reference type.
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroBienInversionType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Same IDFactura and FechaPresentacion types as the intra-community filter, plus
        ''' IdentificacionBien before ClavePaginacion in the element order.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta1Type

        Private fechaPresentacionField As RangoFechaPresentacionType

        ''' <summary>
        ''' Written only when FacturaModificadaSpecified is True.
        ''' </summary>
        Private facturaModificadaField As FacturaModificadaType

        Private facturaModificadaFieldSpecified As Boolean

        ''' <summary>
        ''' IdentificacionBien is a String written verbatim. Nothing omits the element, and an empty
        ''' string still writes an empty element.
        ''' </summary>
        Private identificacionBienField As String

        ''' <summary>
        ''' Paging uses ClavePaginacionBienType, unlike the other filters here.
        ''' </summary>
        Private clavePaginacionField As ClavePaginacionBienType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaConsulta1Type
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                ' Returns the stored value regardless of FacturaModificadaSpecified.
                Return Me.facturaModificadaField
            End Get
            Set
                ' Also set FacturaModificadaSpecified to True, or this value is not written.
                Me.facturaModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                ' Default False, so FacturaModificada is omitted unless a caller sets this flag.
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set
                ' Stored without trimming or length checks.
                Me.identificacionBienField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As ClavePaginacionBienType
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroRecibidasType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Element order is IDFactura, FechaPresentacion, FechaCuadre, FacturaModificada,
        ''' EstadoCuadre, ClavePaginacion. FechaPresentacion and FechaCuadre share the
        ''' RangoFechaPresentacionType.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta1Type

        Private fechaPresentacionField As RangoFechaPresentacionType

        ''' <summary>
        ''' FechaCuadre has no Specified flag. Whether it is written depends only on the
        ''' serializer's normal handling of its type.
        ''' </summary>
        Private fechaCuadreField As RangoFechaPresentacionType

        Private facturaModificadaField As FacturaModificadaType

        ''' <summary>
        ''' Controls FacturaModificada independently of EstadoCuadreSpecified.
        ''' </summary>
        Private facturaModificadaFieldSpecified As Boolean

        Private estadoCuadreField As EstadoCuadreType

        ''' <summary>
        ''' EstadoCuadre is written only when this flag is True. Example: EstadoCuadreSpecified True
        ''' with FacturaModificadaSpecified False writes EstadoCuadre and skips FacturaModificada.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' Paging uses IDFacturaRecibidaNombreBCType, the declared type of IDFactura in
        ''' LRBajaRecibidasType, so such an identifier fits here directly.
        ''' </summary>
        Private clavePaginacionField As IDFacturaRecibidaNombreBCType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaConsulta1Type
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaCuadre() As RangoFechaPresentacionType
            Get
                ' Returns the stored FechaCuadre range as assigned.
                Return Me.fechaCuadreField
            End Get
            Set
                Me.fechaCuadreField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                Return Me.facturaModificadaField
            End Get
            Set
                Me.facturaModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                ' Default False, so a new filter omits FacturaModificada.
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreType
            Get
                ' Returns the stored value whether or not EstadoCuadreSpecified is set.
                Return Me.estadoCuadreField
            End Get
            Set
                ' Also set EstadoCuadreSpecified to True, or this value is not written.
                Me.estadoCuadreField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag out of the XML. After reading, it reports whether
                ' EstadoCuadre was present.
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
    Partial Public Class LRFiltroEmitidasType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' IDFactura here is IDFacturaConsulta2Type, unlike the Consulta1 type in the other invoice
        ''' filters. This filter also has a Contraparte, making its element order IDFactura,
        ''' Contraparte, FechaPresentacion, FechaCuadre, FacturaModificada, EstadoCuadre,
        ''' ClavePaginacion.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta2Type

        Private contraparteField As ContraparteConsultaType

        Private fechaPresentacionField As RangoFechaPresentacionType

        Private fechaCuadreField As RangoFechaPresentacionType

        Private facturaModificadaField As FacturaModificadaType

        ''' <summary>
        ''' Gates FacturaModificada in the same way as in the Recibidas filter.
        ''' </summary>
        Private facturaModificadaFieldSpecified As Boolean

        Private estadoCuadreField As EstadoCuadreType

        ''' <summary>
        ''' EstadoCuadre is written only when this flag is True.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' Paging uses IDFacturaExpedidaBCType, a type that no record class in this file declares.
        ''' </summary>
        Private clavePaginacionField As IDFacturaExpedidaBCType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaConsulta2Type
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Contraparte() As ContraparteConsultaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaCuadre() As RangoFechaPresentacionType
            Get
                Return Me.fechaCuadreField
            End Get
            Set
                Me.fechaCuadreField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                Return Me.facturaModificadaField
            End Get
            Set
                Me.facturaModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                ' Default False, so FacturaModificada is omitted until a caller opts in.
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                ' Assigning EstadoCuadre does not set EstadoCuadreSpecified.
                Me.estadoCuadreField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                ' Returns the flag the serializer checks before writing EstadoCuadre.
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As IDFacturaExpedidaBCType
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LRBajaOperacionIntracomunitariaType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Record in the SuministroLR namespace, so it and the xsi:type naming it are qualified
        ''' there, while the inherited PeriodoLiquidacion keeps the SuministroInformacion namespace.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' RefExterna is a String written verbatim after IDFactura. Nothing omits it.
        ''' </summary>
        Private refExternaField As String

        '''<remarks/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                ' Returns the stored text with no trimming.
                Return Me.refExternaField
            End Get
            Set
                Me.refExternaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LROperacionIntracomunitariaType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Element order is IDFactura, Contraparte, OperacionIntracomunitaria, after the inherited
        ''' period.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' The fully qualified name and the unqualified PersonaFisicaJuridicaType elsewhere in this
        ''' namespace refer to the same type.
        ''' </summary>
        Private contraparteField As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType

        Private operacionIntracomunitariaField As OperacionIntracomunitariaType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Contraparte() As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property OperacionIntracomunitaria() As OperacionIntracomunitariaType
            Get
                ' Returns the stored detail as assigned, with no lazy creation.
                Return Me.operacionIntracomunitariaField
            End Get
            Set
                Me.operacionIntracomunitariaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LRBajaRegistroLROperacionesSegurosType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' This record has Contraparte and ClaveOperacion with no Specified flags, so neither
        ''' member is gated. Both are handled under the serializer's normal rules.
        ''' </summary>
        Private contraparteField As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType

        Private claveOperacionField As ClaveOperacionType

        '''<remarks/>
        Public Property Contraparte() As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set
                Me.claveOperacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LROperacionesSegurosType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Element order is Contraparte, ClaveOperacion, ImporteTotal, EntidadSucedida.
        ''' </summary>
        Private contraparteField As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType

        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' ImporteTotal is a String, so no numeric parsing or rounding happens here. The serializer
        ''' writes the text exactly as assigned, and any formatting of the amount has to be done
        ''' before assignment.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' EntidadSucedida is declared as PersonaFisicaJuridicaUnicaESType, not the
        ''' PersonaFisicaJuridicaType used by Contraparte.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        '''<remarks/>
        Public Property Contraparte() As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set
                Me.claveOperacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ImporteTotal() As String
            Get
                ' Returns the stored text, which is not validated as a number.
                Return Me.importeTotalField
            End Get
            Set
                Me.importeTotalField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LRBajaCobrosMetalicoType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Holds only a Contraparte besides the inherited period.
        ''' </summary>
        Private contraparteField As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType

        '''<remarks/>
        Public Property Contraparte() As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LRCobrosMetalicoType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Same member set as LRAgenciasViajesType: Contraparte, ImporteTotal and EntidadSucedida,
        ''' in that order.
        ''' </summary>
        Private contraparteField As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType

        ''' <summary>
        ''' Written verbatim, with no numeric check.
        ''' </summary>
        Private importeTotalField As String

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        '''<remarks/>
        Public Property Contraparte() As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ImporteTotal() As String
            Get
                ' Returns the exact text assigned.
                Return Me.importeTotalField
            End Get
            Set
                Me.importeTotalField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LRBajaAgenciasViajesType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Like LRBajaCobrosMetalicoType, this carries only a Contraparte besides the inherited
        ''' period.
        ''' </summary>
        Private contraparteField As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType

        '''<remarks/>
        Public Property Contraparte() As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LRAgenciasViajesType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        Private contraparteField As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType

        ''' <summary>
        ''' String amount written exactly as assigned. Nothing omits the element.
        ''' </summary>
        Private importeTotalField As String

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        '''<remarks/>
        Public Property Contraparte() As alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set
                Me.importeTotalField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LRBajaBienesInversionType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' Element order is IDFactura, IdentificacionBien, RefExterna.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' IdentificacionBien is a String, the same type as the IdentificacionBien filter member in
        ''' LRFiltroBienInversionType.
        ''' </summary>
        Private identificacionBienField As String

        ''' <summary>
        ''' Optional text. Nothing leaves the RefExterna element out.
        ''' </summary>
        Private refExternaField As String

        '''<remarks/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set
                Me.identificacionBienField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set
                Me.refExternaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LRBienesInversionType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Holds a single BienDeInversionType, not a collection, so each record object carries
        ''' exactly one BienesInversion value.
        ''' </summary>
        Private bienesInversionField As BienDeInversionType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property BienesInversion() As BienDeInversionType
            Get
                ' Returns the stored object as assigned.
                Return Me.bienesInversionField
            End Get
            Set
                Me.bienesInversionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LRBajaRecibidasType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' The field's fully qualified type and the property's unqualified
        ''' IDFacturaRecibidaNombreBCType are the same type.
        ''' </summary>
        Private iDFacturaField As alvirioGipuzkoaServicePagoRecibidas.IDFacturaRecibidaNombreBCType

        ''' <summary>
        ''' Written after IDFactura. Nothing omits it.
        ''' </summary>
        Private refExternaField As String

        '''<remarks/>
        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set
                Me.refExternaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Partial Public Class LRFacturasRecibidasType
        Inherits alvirioGipuzkoaServicePagoRecibidas.RegistroAlvirio

        ''' <summary>
        ''' IDFactura here is IDFacturaRecibidaType, a different declared type from the
        ''' IDFacturaRecibidaNombreBCType used by LRBajaRecibidasType and the Recibidas filter's
        ''' ClavePaginacion.
        ''' </summary>
        Private iDFacturaField As alvirioGipuzkoaServicePagoRecibidas.IDFacturaRecibidaType

        ''' <summary>
        ''' FacturaRecibida follows IDFactura in the XML. It is stored without validation.
        ''' </summary>
        Private facturaRecibidaField As alvirioGipuzkoaServicePagoRecibidas.FacturaRecibidaType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaRecibidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaRecibida() As alvirioGipuzkoaServicePagoRecibidas.FacturaRecibidaType
            Get
                ' Returns the stored FacturaRecibida, with no lazy creation when it is unset.
                Return Me.facturaRecibidaField
            End Get
            Set
                Me.facturaRecibidaField = value
            End Set
        End Property
    End Class
End Namespace
