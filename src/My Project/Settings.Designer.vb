Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Public Shared ReadOnly Property [Default]() As MySettings = CType(Synchronized(New MySettings()), MySettings)

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Host=localhost;Database=MeineDatenbank;Username=meinedatenbank;Password=meinedatenbank")> _
        Public ReadOnly Property MeineDatenbankConnectionString() As String
            Get
                Return CType(Me("MeineDatenbankConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace
