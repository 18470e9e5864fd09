Namespace My

    'The user's settings: the current user, saved with My.Settings.Save(), and the current password.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property User() As String
            Get
                Return CType(Me("User"), String)
            End Get
            Set(ByVal value As String)
                Me("User") = value
            End Set
        End Property

        'The password is the diary's key: it is kept for this run only and never saved with the settings
        Public Property Password() As String = ""
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.WindowsApplication2.My.MySettings
            Get
                Return Global.WindowsApplication2.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
