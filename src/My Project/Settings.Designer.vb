Namespace My

    'NOTE: This file is auto-generated from Settings.settings; do not modify it directly.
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
        Public Property User_accepts_terms() As String
            Get
                Return CType(Me("User_accepts_terms"), String)
            End Get
            Set(ByVal value As String)
                Me("User_accepts_terms") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("false")> _
        Public Property Expired() As String
            Get
                Return CType(Me("Expired"), String)
            End Get
            Set(ByVal value As String)
                Me("Expired") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.CD.DVD_Viewer.My.MySettings
            Get
                Return Global.CD.DVD_Viewer.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
