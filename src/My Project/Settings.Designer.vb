Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CorelVer() As String
            Get
                Return CType(Me("CorelVer"), String)
            End Get
            Set(ByVal value As String)
                Me("CorelVer") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.DrawInspect.My.MySettings
            Get
                Return Global.DrawInspect.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
