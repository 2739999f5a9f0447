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
        Public Property NUMSet() As String
            Get
                Return CType(Me("NUMSet"), String)
            End Get
            Set(ByVal value As String)
                Me("NUMSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CAPsSet() As String
            Get
                Return CType(Me("CAPsSet"), String)
            End Get
            Set(ByVal value As String)
                Me("CAPsSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SCROLLSet() As String
            Get
                Return CType(Me("SCROLLSet"), String)
            End Get
            Set(ByVal value As String)
                Me("SCROLLSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CONTROLSet() As String
            Get
                Return CType(Me("CONTROLSet"), String)
            End Get
            Set(ByVal value As String)
                Me("CONTROLSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SHIFTSet() As String
            Get
                Return CType(Me("SHIFTSet"), String)
            End Get
            Set(ByVal value As String)
                Me("SHIFTSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ALTSet() As String
            Get
                Return CType(Me("ALTSet"), String)
            End Get
            Set(ByVal value As String)
                Me("ALTSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property STARTUPSet() As String
            Get
                Return CType(Me("STARTUPSet"), String)
            End Get
            Set(ByVal value As String)
                Me("STARTUPSet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("no")> _
        Public Property Runonce() As String
            Get
                Return CType(Me("Runonce"), String)
            End Get
            Set(ByVal value As String)
                Me("Runonce") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Caps_Lock_Key_Version_1.My.MySettings
            Get
                Return Global.Caps_Lock_Key_Version_1.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
