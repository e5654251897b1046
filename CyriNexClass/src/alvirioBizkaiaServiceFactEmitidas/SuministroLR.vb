Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports CyriNexClass.alvirioBizkaiaServiceFactEmitidas

Namespace alvirioBizkaiaServiceFactEmitidas
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBajaOperacionIntracomunitariaType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Deletion record for an intra-community operation. Only the invoice identifier and
        ''' RefExterna are sent, with no operation detail.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' A Nothing string is not written, so RefExterna can be left unset.
        ''' </summary>
        Private refExternaField As String

        ''' <summary>
        ''' Apart from RefExterna this is the only data the deletion sends, so everything that tells
        ''' the intended record apart has to be inside this identifier; the setter accepts any
        ''' value, including Nothing, without validation.
        ''' </summary>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        ''' <summary>
        ''' An empty string is still written, as an empty element, so only Nothing keeps RefExterna
        ''' out of the XML; the property does not turn one into the other.
        ''' </summary>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                ' Assigning Nothing after a value was set removes RefExterna from the next
                ' serialization of this record.
                Me.refExternaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> _
    Partial Public Class LROperacionIntracomunitariaType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Registration record for an intra-community operation. It uses the same
        ''' IDFacturaComunitariaType as the deletion, so the identifier built for a registration can
        ''' be reused to delete it.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' The other party is held in its own member rather than inside IDFactura, so it is set
        ''' separately from the identifier and is not part of what the deletion type sends.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Holds the operation detail that LRBajaOperacionIntracomunitariaType lacks, so a deletion
        ''' built from this record takes IDFactura and leaves Contraparte and this member behind.
        ''' </summary>
        Private operacionIntracomunitariaField As OperacionIntracomunitariaType

        ''' <summary>
        ''' The getter and setter pass the field through unchanged, so an identifier read from here
        ''' can be assigned as is to LRBajaOperacionIntracomunitariaType.IDFactura.
        ''' </summary>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        ''' <summary>
        ''' No check is made on the party, so a record with Contraparte left unset can still be
        ''' serialized.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        ''' <summary>
        ''' The detail is only stored here; nothing in this class checks that it agrees with
        ''' IDFactura or Contraparte.
        ''' </summary>
        Public Property OperacionIntracomunitaria() As OperacionIntracomunitariaType
            Get
                Return Me.operacionIntracomunitariaField
            End Get
            Set(ByVal value As OperacionIntracomunitariaType)
                Me.operacionIntracomunitariaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBajaRegistroLROperacionesSegurosType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Deletion of an insurance record is keyed by Contraparte and ClaveOperacion only. These
        ''' are the first two members of LROperacionesSegurosType, so a deletion can be built from
        ''' the values of the stored record.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Together with Contraparte this is all the deletion carries, so two stored insurance
        ''' records that share both values produce identical deletion records.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' To delete a stored LROperacionesSegurosType, its Contraparte value is copied here
        ''' unchanged so that both records carry the same party.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        ''' <summary>
        ''' As with Contraparte, the value comes from the record being deleted; the setter stores
        ''' whatever it is given.
        ''' </summary>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set(ByVal value As ClaveOperacionType)
                Me.claveOperacionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> _
    Partial Public Class LROperacionesSegurosType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Same member name and type as in LRBajaRegistroLROperacionesSegurosType, which lets a
        ''' deletion record take this value directly.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' This is the second key member; with Contraparte it is what the matching deletion record
        ''' repeats.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' ImporteTotal is a String and is sent as given. The caller decides the decimal separator
        ''' and the number of decimals, and no rounding happens here.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' When Nothing, the EntidadSucedida element is omitted.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set(ByVal value As ClaveOperacionType)
                Me.claveOperacionField = value
            End Set
        End Property

        ''' <summary>
        ''' Example: the Decimal 1234.5 turned into text with ToString() under a culture that uses a
        ''' comma gives "1234,5", and that exact text is written; a caller that needs a dot formats
        ''' with CultureInfo.InvariantCulture first.
        ''' </summary>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        ''' <summary>
        ''' Typed as PersonaFisicaJuridicaUnicaESType, not the PersonaFisicaJuridicaType of
        ''' Contraparte, so the object held in Contraparte cannot be assigned here as is.
        ''' </summary>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBajaCobrosMetalicoType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Deletion of a cash-payment record carries only Contraparte. LRCobrosMetalicoType also
        ''' has ImporteTotal and EntidadSucedida.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Same name and type as LRCobrosMetalicoType.Contraparte, so the value of the registration
        ''' can be assigned here unchanged to build its deletion.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> _
    Partial Public Class LRCobrosMetalicoType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Contraparte is the one member that the deletion type LRBajaCobrosMetalicoType repeats;
        ''' ImporteTotal and EntidadSucedida are not sent when deleting.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The amount is text written verbatim. A value formatted with the current culture reaches
        ''' the service unchanged.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' Uses the single-party PersonaFisicaJuridicaUnicaESType, unlike Contraparte, and stays
        ''' Nothing until assigned.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing omits ImporteTotal, while an empty string writes an empty element; the property
        ''' neither tells these apart nor checks the text.
        ''' </summary>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns what was last assigned, so reading it on a new record gives Nothing.
        ''' </summary>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBajaAgenciasViajesType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Deletion of a travel-agency record carries only Contraparte, unlike
        ''' LRAgenciasViajesType.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Takes the same PersonaFisicaJuridicaType as LRAgenciasViajesType.Contraparte, so the
        ''' deletion is built by copying that one value.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> _
    Partial Public Class LRAgenciasViajesType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' This is the only member shared with LRBajaAgenciasViajesType; ImporteTotal and
        ''' EntidadSucedida belong to the registration alone.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The amount is text sent as stored, with no numeric formatting or validation.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' Optional; Nothing omits the element.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        ''' <summary>
        ''' Example: an amount of 1500 entered as "1.500,00" is sent as exactly that text, because
        ''' the property neither parses nor normalises it.
        ''' </summary>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        ''' <summary>
        ''' Same type as EntidadSucedida in LRCobrosMetalicoType and LROperacionesSegurosType, so
        ''' one value object can be assigned to any of these records.
        ''' </summary>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class
End Namespace
