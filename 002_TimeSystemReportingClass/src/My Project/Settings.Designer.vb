Namespace My

    ''' <summary>
    ''' The library's settings. CS is the connection string the table adapters start with, before
    ''' Reporting sets each adapter's connection to Setup.CS.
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
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=TimeSystem;User ID=timesystem;Password=timesystem")>
        Public ReadOnly Property CS() As String
            Get
                Return CType(Me("CS"), String)
            End Get
        End Property

    End Class

End Namespace
