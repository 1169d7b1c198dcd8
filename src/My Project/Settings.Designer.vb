Namespace My
    ''' <summary>
    ''' Die Einstellungen des Programms (app.config): der SFTP-Server der Online-Bibliothek und des Updates.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("ssh.strato.de")>
        Public ReadOnly Property StratoServer() As String
            Get
                Return CType(Me("StratoServer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("22")>
        Public ReadOnly Property StratoPort() As Integer
            Get
                Return CType(Me("StratoPort"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("<SFTP_USER>")>
        Public ReadOnly Property StratoBenutzer() As String
            Get
                Return CType(Me("StratoBenutzer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("<SFTP_PASSWORD>")>
        Public ReadOnly Property StratoPasswort() As String
            Get
                Return CType(Me("StratoPasswort"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.IxleDor.My.MySettings
            Get
                Return Global.IxleDor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
