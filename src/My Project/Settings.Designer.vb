Namespace My

    'The program's user settings, saved by My.Settings.Save().
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        'The name of the adapter chosen last, reselected on the next start.
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastAdapterSelected() As String
            Get
                Return CType(Me("LastAdapterSelected"), String)
            End Get
            Set(ByVal value As String)
                Me("LastAdapterSelected") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.NetTraffic.My.MySettings
            Get
                Return Global.NetTraffic.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
