Namespace My

    ''' <summary>
    ''' The program's settings. The four connection strings point at the SQL Server stand-in on this
    ''' machine; the others are kept per user and saved by the screens that set them.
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
        Public ReadOnly Property DBCONNECTIONFusionLocal() As String
            Get
                Return CType(Me("DBCONNECTIONFusionLocal"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=TimeSystem;User ID=timesystem;Password=timesystem")>
        Public ReadOnly Property DBCONNECTIONFusionRemote() As String
            Get
                Return CType(Me("DBCONNECTIONFusionRemote"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=FFITest;User ID=timesystem;Password=timesystem")>
        Public ReadOnly Property DBCONNECTIONTestLocal() As String
            Get
                Return CType(Me("DBCONNECTIONTestLocal"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=FFITest;User ID=timesystem;Password=timesystem")>
        Public ReadOnly Property DBCONNECTIONTest() As String
            Get
                Return CType(Me("DBCONNECTIONTest"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property DefaultDBName() As String
            Get
                Return CType(Me("DefaultDBName"), String)
            End Get
            Set(ByVal value As String)
                Me("DefaultDBName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WorkstationName() As String
            Get
                Return CType(Me("WorkstationName"), String)
            End Get
            Set(ByVal value As String)
                Me("WorkstationName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ClockInOutStation() As String
            Get
                Return CType(Me("ClockInOutStation"), String)
            End Get
            Set(ByVal value As String)
                Me("ClockInOutStation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CyrocExportFolder() As String
            Get
                Return CType(Me("CyrocExportFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("CyrocExportFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LabelPrinterShipping() As String
            Get
                Return CType(Me("LabelPrinterShipping"), String)
            End Get
            Set(ByVal value As String)
                Me("LabelPrinterShipping") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LabelPrinterSerial() As String
            Get
                Return CType(Me("LabelPrinterSerial"), String)
            End Get
            Set(ByVal value As String)
                Me("LabelPrinterSerial") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property EDIArchiveFolder() As String
            Get
                Return CType(Me("EDIArchiveFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("EDIArchiveFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property EDIAckFolder() As String
            Get
                Return CType(Me("EDIAckFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("EDIAckFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property EDIArchiveFolderTest() As String
            Get
                Return CType(Me("EDIArchiveFolderTest"), String)
            End Get
            Set(ByVal value As String)
                Me("EDIArchiveFolderTest") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property EDIAckFolderTest() As String
            Get
                Return CType(Me("EDIAckFolderTest"), String)
            End Get
            Set(ByVal value As String)
                Me("EDIAckFolderTest") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.TimeSystem.My.MySettings
            Get
                Return Global.TimeSystem.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
