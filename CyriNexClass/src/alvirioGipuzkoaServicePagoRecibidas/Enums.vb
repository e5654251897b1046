' XSD enumerations of this web reference, members in the order of the agency's schemas.
Namespace alvirioGipuzkoaServicePagoRecibidas

    ''' <summary>
    ''' XmlSerializer writes each member that has no XmlEnumAttribute by its identifier, so E1
    ''' through E6 appear in the XML exactly as "E1".."E6". Their Integer values are 0..5 in
    ''' declaration order and never reach the XML, so reordering the members changes casts and
    ''' stored integers but not the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum CausaExencionType
        E1
        E2
        E3
        E4
        E5
        E6
    End Enum

    ''' <summary>
    ''' Enum text is matched exactly when reading, so any text other than "A" or "B", including a
    ''' lowercase "a", makes XmlSerializer throw an InvalidOperationException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum ClaveOperacionType
        A
        B
    End Enum

    ''' <summary>
    ''' The declaration order is not alphabetical: F1=0, F2=1, R1..R5=2..6, F3=7, F4=8, F5=9, F6=10,
    ''' LC=11. Code that sorts or compares these by numeric value therefore puts the R codes between
    ''' F2 and F3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum ClaveTipoFacturaType
        F1
        F2
        R1
        R2
        R3
        R4
        R5
        F3
        F4
        F5
        F6
        LC
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum ClaveTipoRectificativaType
        ''' <summary>
        ''' S is declared first, so it is the zero value that an unassigned field of this type
        ''' holds.
        ''' </summary>
        S
        I
    End Enum

    ''' <summary>
    ''' Each S/N pair in this namespace is a separate enum type, so a value of one cannot be
    ''' assigned to another without conversion. In every one of them S is declared first, so S is
    ''' the default of an unassigned field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum CompletaSinDestinatarioType
        S
        N
    End Enum

    ''' <summary>
    ''' This enum has 27 members and no ES, unlike CountryType2. A code shared with CountryType2 has
    ''' a different integer in each enum: DE is 0 here and 2 there. Convert between the two by name,
    ''' for example by parsing ToString(), and never by an integer cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum CountryMiembroType
        DE
        AT
        BE
        BG
        CZ
        CY
        HR
        DK
        SK
        SI
        EE
        FI
        FR
        GR
        HU
        IE
        IT
        LV
        LT
        LU
        MT
        NL
        PL
        PT
        GB
        RO
        SE
    End Enum

    ''' <summary>
    ''' This enum has 245 members, serialized by name like the other enums. Its order is not
    ''' alphabetical by code: AF=0, AL=1, DE=2, AD=3. Numeric comparisons or sorts therefore do not
    ''' follow the codes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum CountryType2
        AF
        AL
        DE
        AD
        AO
        AI
        AQ
        AG
        SA
        DZ
        AR
        AM
        AW
        AU
        AT
        AZ
        BS
        BH
        BD
        BB
        BE
        BZ
        BJ
        BM
        ''' <summary>
        ''' Brackets let a Visual Basic keyword serve as an identifier and are not part of the name,
        ''' so this member is CountryType2.BY and is written as "BY". The same holds for [DO], [IN],
        ''' [IS], [ME], [AS] and [TO] below.
        ''' </summary>
        [BY]
        BO
        BA
        BW
        BV
        BR
        BN
        BG
        BF
        BI
        BT
        CV
        KY
        KH
        CM
        CA
        CF
        CC
        CO
        KM
        CG
        CD
        CK
        KP
        KR
        CI
        CR
        HR
        CU
        TD
        CZ
        CL
        CN
        CY
        CW
        DK
        DM
        [DO]
        EC
        EG
        AE
        ER
        SK
        SI
        ES
        US
        EE
        ET
        FO
        PH
        FI
        FJ
        FR
        GA
        GM
        GE
        GS
        GH
        GI
        GD
        GR
        GL
        GU
        GT
        GG
        GN
        GQ
        GW
        GY
        HT
        HM
        HN
        HK
        HU
        [IN]
        ID
        IR
        IQ
        IE
        IM
        [IS]
        IL
        IT
        JM
        JP
        JE
        JO
        KZ
        KE
        KG
        KI
        KW
        LA
        LS
        LV
        LB
        LR
        LY
        LI
        LT
        LU
        XG
        MO
        MK
        MG
        MY
        MW
        MV
        ML
        MT
        FK
        MP
        MA
        MH
        MU
        MR
        YT
        UM
        MX
        FM
        MD
        MC
        MN
        [ME]
        MS
        MZ
        MM
        NA
        NR
        CX
        NP
        NI
        NE
        NG
        NU
        NF
        NO
        NC
        NZ
        IO
        OM
        NL
        BQ
        PK
        PW
        PA
        PG
        PY
        PE
        PN
        PF
        PL
        PT
        PR
        QA
        GB
        RW
        RO
        RU
        SB
        SV
        WS
        [AS]
        KN
        SM
        SX
        PM
        VC
        SH
        LC
        ST
        SN
        RS
        SC
        SL
        SG
        SY
        SO
        LK
        SZ
        ZA
        SD
        SS
        SE
        CH
        SR
        TH
        TW
        TZ
        TJ
        PS
        TF
        TL
        TG
        TK
        [TO]
        TT
        TN
        TC
        TM
        TR
        TV
        UA
        UG
        UY
        UZ
        VU
        VA
        VE
        VN
        VG
        VI
        WF
        YE
        DJ
        ZM
        ZW
        ''' <summary>
        ''' The last four members are ordinary codes to the serializer, with integer values 241
        ''' through 244.
        ''' </summary>
        QU
        XB
        XU
        XN
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum CuponType
        S
        N
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum EmitidaPorTercerosType
        S
        N
    End Enum

    ''' <summary>
    ''' XmlEnumAttribute maps each ItemN member to the bare digit, because an identifier cannot
    ''' start with a digit. Item1 has Integer value 0, so CType(1, EstadoCuadreType) yields Item2,
    ''' which is written as "2". To turn a digit into a member, go through the text or subtract one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum EstadoCuadreType
        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1
        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2
        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3
        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4
        <System.Xml.Serialization.XmlEnumAttribute("5")>  _
        Item5
    End Enum

    ''' <summary>
    ''' This enum belongs to the RespuestaSuministro.xsd namespace. Its texts are the identifiers
    ''' themselves: "Correcto", "ParcialmenteCorrecto" and "Incorrecto".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
    Public Enum EstadoEnvioType
        Correcto
        ParcialmenteCorrecto
        Incorrecto
    End Enum

    ''' <summary>
    ''' The texts use the forms "Correcta" and "AceptadaConErrores". EstadoRegistroType below uses
    ''' "Correcto" and "AceptadoConErrores". Matching is exact, so these two enums cannot stand in
    ''' for each other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum EstadoRegistroALVIRIOType
        Correcta
        AceptadaConErrores
        Anulada
    End Enum

    ''' <summary>
    ''' TypeName keeps the XML type name EstadoRegistroALVIRIOType under the RespuestaConsultaLR.xsd
    ''' namespace. The trailing 1 only keeps the .NET name apart from the enum above. Both enums
    ''' declare Correcta, AceptadaConErrores and Anulada in the same order, so an integer cast maps
    ''' each member to its namesake; reordering either enum breaks that.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="EstadoRegistroALVIRIOType", [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Enum EstadoRegistroALVIRIOType1
        Correcta
        AceptadaConErrores
        Anulada
    End Enum

    ''' <summary>
    ''' An unassigned field of this type holds Correcto, the zero member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
    Public Enum EstadoRegistroType
        Correcto
        AceptadoConErrores
        Incorrecto
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Enum FacturaARType
        S
        N
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum FacturaModificadaType
        S
        N
    End Enum

    ''' <summary>
    ''' These sixteen codes are the two-digit texts "01".."16", while the integers run from 0 to 15.
    ''' CInt(Item05) is 4, so formatting the number would give "4", not "05". Produce the text
    ''' through the serializer mapping instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum IdOperacionesTrascendenciaTributariaType
        <System.Xml.Serialization.XmlEnumAttribute("01")>  _
        Item01
        <System.Xml.Serialization.XmlEnumAttribute("02")>  _
        Item02
        <System.Xml.Serialization.XmlEnumAttribute("03")>  _
        Item03
        <System.Xml.Serialization.XmlEnumAttribute("04")>  _
        Item04
        <System.Xml.Serialization.XmlEnumAttribute("05")>  _
        Item05
        <System.Xml.Serialization.XmlEnumAttribute("06")>  _
        Item06
        <System.Xml.Serialization.XmlEnumAttribute("07")>  _
        Item07
        <System.Xml.Serialization.XmlEnumAttribute("08")>  _
        Item08
        <System.Xml.Serialization.XmlEnumAttribute("09")>  _
        Item09
        <System.Xml.Serialization.XmlEnumAttribute("10")>  _
        Item10
        <System.Xml.Serialization.XmlEnumAttribute("11")>  _
        Item11
        <System.Xml.Serialization.XmlEnumAttribute("12")>  _
        Item12
        <System.Xml.Serialization.XmlEnumAttribute("13")>  _
        Item13
        <System.Xml.Serialization.XmlEnumAttribute("14")>  _
        Item14
        <System.Xml.Serialization.XmlEnumAttribute("15")>  _
        Item15
        <System.Xml.Serialization.XmlEnumAttribute("16")>  _
        Item16
    End Enum

    ''' <summary>
    ''' Only "S" and "N" are accepted when reading; S is the zero value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Enum IndicadorPaginacionType
        S
        N
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum MacrodatoType
        S
        N
    End Enum

    ''' <summary>
    ''' This enum uses the same Item prefix scheme for "01".."05". Item01 here and Item01 in
    ''' IdOperacionesTrascendenciaTributariaType share the same text but are different types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum MedioPagoType
        <System.Xml.Serialization.XmlEnumAttribute("01")>  _
        Item01
        <System.Xml.Serialization.XmlEnumAttribute("02")>  _
        Item02
        <System.Xml.Serialization.XmlEnumAttribute("03")>  _
        Item03
        <System.Xml.Serialization.XmlEnumAttribute("04")>  _
        Item04
        <System.Xml.Serialization.XmlEnumAttribute("05")>  _
        Item05
    End Enum

    ''' <summary>
    ''' AnonymousType:=true marks a type declared inline inside an element rather than as a named
    ''' schema type. The serializer therefore gives it no global type name. D=0 and R=1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum OperacionIntracomunitariaTypeClaveDeclarado
        D
        R
    End Enum

    ''' <summary>
    ''' This type is also anonymous; A=0 is the default and B=1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum OperacionIntracomunitariaTypeTipoOperacion
        A
        B
    End Enum

    ''' <summary>
    ''' This list starts at "02" and has no "01" member, so reading "01" throws. Item02 has Integer
    ''' value 0, so an unassigned field of this type is written as "02".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum PersonaFisicaJuridicaIDTypeType
        <System.Xml.Serialization.XmlEnumAttribute("02")>  _
        Item02
        <System.Xml.Serialization.XmlEnumAttribute("03")>  _
        Item03
        <System.Xml.Serialization.XmlEnumAttribute("04")>  _
        Item04
        <System.Xml.Serialization.XmlEnumAttribute("05")>  _
        Item05
        <System.Xml.Serialization.XmlEnumAttribute("06")>  _
        Item06
        <System.Xml.Serialization.XmlEnumAttribute("07")>  _
        Item07
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum RegPrevioGGEEoREDEMEoCompetenciaType
        S
        N
    End Enum

    ''' <summary>
    ''' This enum belongs to the RespuestaConsultaLR.xsd namespace. Its texts are "ConDatos" and
    ''' "SinDatos", and ConDatos is the zero value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Enum ResultadoConsultaType
        ConDatos
        SinDatos
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum SimplificadaCualificadaType
        S
        N
    End Enum

    ''' <summary>
    ''' This enum has the same off-by-one as EstadoCuadreType: Item1..Item4 hold 0..3 and are
    ''' written as "1".."4", so CType(4, SituacionInmuebleType) is not a defined member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum SituacionInmuebleType
        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1
        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2
        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3
        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4
    End Enum

    ''' <summary>
    ''' S1, S2 and S3 are written by name and hold 0, 1 and 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum TipoOperacionSujetaNoExentaType
        S1
        S2
        S3
    End Enum

    ''' <summary>
    ''' This enum has thirteen members: "01".."12" in order, then "0A" last. Item01 is 0, Item12 is
    ''' 11 and Item0A is 12, so no member's integer equals the number in its text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum TipoPeriodoType
        <System.Xml.Serialization.XmlEnumAttribute("01")>  _
        Item01
        <System.Xml.Serialization.XmlEnumAttribute("02")>  _
        Item02
        <System.Xml.Serialization.XmlEnumAttribute("03")>  _
        Item03
        <System.Xml.Serialization.XmlEnumAttribute("04")>  _
        Item04
        <System.Xml.Serialization.XmlEnumAttribute("05")>  _
        Item05
        <System.Xml.Serialization.XmlEnumAttribute("06")>  _
        Item06
        <System.Xml.Serialization.XmlEnumAttribute("07")>  _
        Item07
        <System.Xml.Serialization.XmlEnumAttribute("08")>  _
        Item08
        <System.Xml.Serialization.XmlEnumAttribute("09")>  _
        Item09
        <System.Xml.Serialization.XmlEnumAttribute("10")>  _
        Item10
        <System.Xml.Serialization.XmlEnumAttribute("11")>  _
        Item11
        <System.Xml.Serialization.XmlEnumAttribute("12")>  _
        Item12
        ''' <summary>
        ''' "0A" is not a number, so parsing this enum's text as an Integer fails for this member.
        ''' Go through the XmlEnumAttribute mapping instead.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("0A")>  _
        Item0A
    End Enum

    ''' <summary>
    ''' S is the zero value of this type too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum VariosDestinatariosType
        S
        N
    End Enum

    ''' <summary>
    ''' XmlEnumAttribute("1.1") is needed because a dot cannot appear in an identifier.
    ''' VersionAlvirioType.Item11 is therefore "1.1", while TipoPeriodoType.Item11 is "11", so the
    ''' text cannot be inferred from the identifier. As the only member, Item11 is also the default,
    ''' and any other version text makes deserialization throw.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Enum VersionAlvirioType
        <System.Xml.Serialization.XmlEnumAttribute("1.1")>  _
        Item11
    End Enum

End Namespace
