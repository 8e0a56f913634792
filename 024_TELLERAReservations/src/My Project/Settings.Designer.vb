Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The part's own settings: the PAM web service address the client starts with (the callers
    ''' set Url from TELLERASettings.PAMWebServiceURL before calling).
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property TELLERA_Reservations_dev_mike_Service() As String
            Get
                Return CType(Me("TELLERA_Reservations_dev_mike_Service"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.TELLERA.Reservations.My.MySettings
            Get
                Return Global.TELLERA.Reservations.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
