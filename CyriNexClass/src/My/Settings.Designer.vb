Option Strict On
Option Explicit On

' Endpoint settings of the web-service clients. CargaEndPoints writes them at run time from the
' company's Sys_EndPoint rows (My.Settings.Item(key) = url); the proxies read them when created.
Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/AlvirioFactFEV1SOAP")>  _
        Public Property CyriNexClass_alvirioServiceFactEmitidas_alvirioService() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServiceFactEmitidas_alvirioService"),String)
            End Get
            Set
                Me("CyriNexClass_alvirioServiceFactEmitidas_alvirioService") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/AlvirioFactFRV1SOAP")>  _
        Public Property CyriNexClass_alvirioServiceFactRecibidas_alvirioService() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServiceFactRecibidas_alvirioService"),String)
            End Get
            Set
                Me("CyriNexClass_alvirioServiceFactRecibidas_alvirioService") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/AlvirioFactCOBV1SOAP")>  _
        Public Property CyriNexClass_alvirioServiceCobroEmitidas_alvirioService() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServiceCobroEmitidas_alvirioService"),String)
            End Get
            Set
                Me("CyriNexClass_alvirioServiceCobroEmitidas_alvirioService") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fr/AlvirioFactPAGV1SOAP")>  _
        Public Property CyriNexClass_alvirioServicePagoRecibidas_alvirioService() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServicePagoRecibidas_alvirioService"),String)
            End Get
            Set
                Me("CyriNexClass_alvirioServicePagoRecibidas_alvirioService") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/oi/AlvirioFactOIV1SOAP")>  _
        Public Property CyriNexClass_alvirioServiceOpIntracomunitarias_alvirioService() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServiceOpIntracomunitarias_alvirioService"),String)
            End Get
            Set
                Me("CyriNexClass_alvirioServiceOpIntracomunitarias_alvirioService") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/pm/AlvirioFactCMV1SOAP")>  _
        Public Property CyriNexClass_alvirioServiceOpTributarias_alvirioService() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServiceOpTributarias_alvirioService"),String)
            End Get
            Set
                Me("CyriNexClass_alvirioServiceOpTributarias_alvirioService") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/bi/AlvirioFactBIV1SOAP")>  _
        Public Property CyriNexClass_alvirioServiceBienesInversion_alvirioService() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServiceBienesInversion_alvirioService"),String)
            End Get
            Set
                Me("CyriNexClass_alvirioServiceBienesInversion_alvirioService") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www1.agenciatributaria.gob.es/wlpl/SSII-FACT/ws/fe/AlvirioFactINMV1SOAP")>  _
        Public Property CyriNexClass_alvirioServiceInmuebles_alvirioService() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServiceInmuebles_alvirioService"),String)
            End Get
            Set
                Me("CyriNexClass_alvirioServiceInmuebles_alvirioService") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CyriNexClass_alvirioServiceUrl() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServiceUrl"),String)
            End Get
            Set
                Me("CyriNexClass_alvirioServiceUrl") = value
            End Set
        End Property

        ' The agency's proxy reads this name; CargaEndPoints fills the setting of the service kind.
        Public ReadOnly Property CyriNexClass_alvirioArabaServiceFactRecibidas_alvirioService() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServiceFactRecibidas_alvirioService"),String)
            End Get
        End Property

        ' The agency's proxy reads this name; CargaEndPoints fills the setting of the service kind.
        Public ReadOnly Property CyriNexClass_alvirioArabaServiceOpTributarias_alvirioService() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServiceOpTributarias_alvirioService"),String)
            End Get
        End Property

        ' The agency's proxy reads this name; CargaEndPoints fills the setting of the service kind.
        Public ReadOnly Property CyriNexClass_alvirioGipuzkoaServicePagoRecibidas_alvirioService() As String
            Get
                Return CType(Me("CyriNexClass_alvirioServicePagoRecibidas_alvirioService"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.CyriNexClass.My.MySettings
            Get
                Return Global.CyriNexClass.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
