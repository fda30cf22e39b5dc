Namespace My

    ''' <summary>
    ''' What points the program at this machine, read from RadioCache3.exe.config. Relative paths are
    ''' taken from the program's folder.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>RadioCache3's own database file.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Data/RadioCache3.db")> _
        Public ReadOnly Property DatabaseFile() As String
            Get
                Return CType(Me("DatabaseFile"), String)
            End Get
        End Property

        ''' <summary>DORSARA's local database: this computer's registration, trial and activation.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Data/local.db")> _
        Public ReadOnly Property LocalDatabaseFile() As String
            Get
                Return CType(Me("LocalDatabaseFile"), String)
            End Get
        End Property

        ''' <summary>The registration server's database.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Data/server.db")> _
        Public ReadOnly Property ServerDatabaseFile() As String
            Get
                Return CType(Me("ServerDatabaseFile"), String)
            End Get
        End Property

        ''' <summary>The folder of the error log.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Data")> _
        Public ReadOnly Property LogFolder() As String
            Get
                Return CType(Me("LogFolder"), String)
            End Get
        End Property

        ''' <summary>This program's id on the registration server.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public ReadOnly Property ApplicationId() As String
            Get
                Return CType(Me("ApplicationId"), String)
            End Get
        End Property
    End Class
End Namespace
