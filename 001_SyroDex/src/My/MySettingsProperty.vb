Namespace My

    Partial Friend NotInheritable Class MySettings

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property AutoGM() As Boolean
            Get
                Return CType(Me("AutoGM"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoGM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property AutoExit() As Boolean
            Get
                Return CType(Me("AutoExit"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoExit") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.SyroDex.My.MySettings
            Get
                Return Global.SyroDex.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
