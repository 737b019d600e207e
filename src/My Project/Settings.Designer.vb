Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property NotifyPercentage() As Integer
            Get
                Return CType(Me("NotifyPercentage"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NotifyPercentage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Status_Notify() As Boolean
            Get
                Return CType(Me("Status_Notify"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Status_Notify") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Status_NotifyOnbattery() As Boolean
            Get
                Return CType(Me("Status_NotifyOnbattery"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Status_NotifyOnbattery") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AutoStart() As Boolean
            Get
                Return CType(Me("AutoStart"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoStart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property PlaySound() As Boolean
            Get
                Return CType(Me("PlaySound"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PlaySound") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SoundFile() As String
            Get
                Return CType(Me("SoundFile"), String)
            End Get
            Set(ByVal value As String)
                Me("SoundFile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property PlaySystemSound() As Boolean
            Get
                Return CType(Me("PlaySystemSound"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PlaySystemSound") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AutoShutdown() As Boolean
            Get
                Return CType(Me("AutoShutdown"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoShutdown") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ShutdownDelay() As Integer
            Get
                Return CType(Me("ShutdownDelay"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ShutdownDelay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ShutdownEvent() As String
            Get
                Return CType(Me("ShutdownEvent"), String)
            End Get
            Set(ByVal value As String)
                Me("ShutdownEvent") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ShutdownPercent() As Integer
            Get
                Return CType(Me("ShutdownPercent"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ShutdownPercent") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.Battery_Meter.My.MySettings
            Get
                Return Global.Battery_Meter.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
