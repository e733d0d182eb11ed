Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The data access's settings. ConnectionString's Data Source names the database file, by
    ''' default Winning11.db in the current folder.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=Winning11.db")> _
        Public ReadOnly Property ConnectionString() As String
            Get
                Return CType(Me("ConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Winning11.DA.My.MySettings
            Get
                Return Global.Winning11.DA.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
