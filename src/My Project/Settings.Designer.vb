Namespace My

    'Strongly typed access to My Project/Settings.settings; the values are read from RSSReader.exe.config.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        'The address of the site's RSS feed.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8000/rss.xml")> _
        Public ReadOnly Property RssAdresi() As String
            Get
                Return CType(Me("RssAdresi"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.RSS_Reader.My.MySettings
            Get
                Return Global.RSS_Reader.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
