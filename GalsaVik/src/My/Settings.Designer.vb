Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program's application settings: the addresses of the web services the clients in
    ''' pelderixprojections and pelderixprojections_test call. They point at this machine, where
    ''' the registration stand-in listens.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8765/wsHydraReg.asmx")>
        Public ReadOnly Property GalsaVik_pelderixprojections_wsHydraReg() As String
            Get
                Return CType(Me("GalsaVik_pelderixprojections_wsHydraReg"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8765/test/wsHydraReg.asmx")>
        Public ReadOnly Property GalsaVik_pelderixprojections_test_wsHydraReg() As String
            Get
                Return CType(Me("GalsaVik_pelderixprojections_test_wsHydraReg"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8765/credibleService.asmx")>
        Public ReadOnly Property GalsaVik_pelderixprojections_credibleService() As String
            Get
                Return CType(Me("GalsaVik_pelderixprojections_credibleService"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8765/test/credibleServiceTest.asmx")>
        Public ReadOnly Property GalsaVik_pelderixprojections_test_credibleServiceTest() As String
            Get
                Return CType(Me("GalsaVik_pelderixprojections_test_credibleServiceTest"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.GalsaVik.My.MySettings
            Get
                Return Global.GalsaVik.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
