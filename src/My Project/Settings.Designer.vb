Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>The SQL Server database CD; App.config holds it as GalneNia.My.MySettings.CDConnectionString.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=localhost;Initial Catalog=CD;User ID=GalneNia;Password=GalneNia")>
        Public ReadOnly Property CDConnectionString() As String
            Get
                Return CType(Me("CDConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace
