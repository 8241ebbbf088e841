Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property pol() As Boolean
            Get
                Return CType(Me("pol"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("pol") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ang() As Boolean
            Get
                Return CType(Me("ang"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ang") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Server=203.0.113.10;User ID=YOUR_USER;Password=YOUR_PASSWORD;Database=oemiserver_base1;")> _
        Public ReadOnly Property AuthString() As String
            Get
                Return CType(Me("AuthString"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.OEMI_1._3.My.MySettings
            Get
                Return Global.OEMI_1._3.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
