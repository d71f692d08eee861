Namespace My

    ''' <summary>
    ''' The user settings of Settings.settings. They are kept in user.config and saved on exit.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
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
        Public Property Startup_size() As Integer
            Get
                Return CType(Me("Startup_size"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Startup_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Font_size() As Integer
            Get
                Return CType(Me("Font_size"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Font_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property Startup_pos_edge_X() As Integer
            Get
                Return CType(Me("Startup_pos_edge_X"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Startup_pos_edge_X") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property Startup_pos_edge_Y() As Integer
            Get
                Return CType(Me("Startup_pos_edge_Y"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Startup_pos_edge_Y") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Startup_pos_left() As Boolean
            Get
                Return CType(Me("Startup_pos_left"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Startup_pos_left") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Startup_pos_top() As Boolean
            Get
                Return CType(Me("Startup_pos_top"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Startup_pos_top") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property BlackTheme() As Boolean
            Get
                Return CType(Me("BlackTheme"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("BlackTheme") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property StartupHide() As Boolean
            Get
                Return CType(Me("StartupHide"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("StartupHide") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property FirstTimeStartup() As Boolean
            Get
                Return CType(Me("FirstTimeStartup"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FirstTimeStartup") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.aClipboard_Manager.My.MySettings
            Get
                Return Global.aClipboard_Manager.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
