Namespace My

    ''' <summary>
    ''' The user-scoped settings of Settings.settings. Save() writes them to the user's
    ''' configuration file, and the next start reads them back.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("30")>
        Public Property Time_Value() As Integer
            Get
                Return CType(Me("Time_Value"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Time_Value") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("30")>
        Public Property Time_Inactivity() As Integer
            Get
                Return CType(Me("Time_Inactivity"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Time_Inactivity") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Countdown")>
        Public Property Time_Mode() As String
            Get
                Return CType(Me("Time_Mode"), String)
            End Get
            Set(ByVal value As String)
                Me("Time_Mode") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Sleep_Timer.My.MySettings
            Get
                Return Global.Sleep_Timer.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
