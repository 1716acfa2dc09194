Namespace My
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
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property WinStart() As Boolean
            Get
                Return CType(Me("WinStart"), Boolean)
            End Get
            Set(value As Boolean)
                Me("WinStart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SystemTray() As Boolean
            Get
                Return CType(Me("SystemTray"), Boolean)
            End Get
            Set(value As Boolean)
                Me("SystemTray") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property TrainingMode() As Boolean
            Get
                Return CType(Me("TrainingMode"), Boolean)
            End Get
            Set(value As Boolean)
                Me("TrainingMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UsageReports() As Boolean
            Get
                Return CType(Me("UsageReports"), Boolean)
            End Get
            Set(value As Boolean)
                Me("UsageReports") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CrashReports() As Boolean
            Get
                Return CType(Me("CrashReports"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CrashReports") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DarkTheme() As Boolean
            Get
                Return CType(Me("DarkTheme"), Boolean)
            End Get
            Set(value As Boolean)
                Me("DarkTheme") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property LightTheme() As Boolean
            Get
                Return CType(Me("LightTheme"), Boolean)
            End Get
            Set(value As Boolean)
                Me("LightTheme") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property FemaleVoice() As Boolean
            Get
                Return CType(Me("FemaleVoice"), Boolean)
            End Get
            Set(value As Boolean)
                Me("FemaleVoice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property MaleVoice() As Boolean
            Get
                Return CType(Me("MaleVoice"), Boolean)
            End Get
            Set(value As Boolean)
                Me("MaleVoice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property UsersName() As String
            Get
                Return CType(Me("UsersName"), String)
            End Get
            Set(value As String)
                Me("UsersName") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/downloads/")> _
        Public ReadOnly Property UpdateServer() As String
            Get
                Return CType(Me("UpdateServer"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Agnitio.My.MySettings
            Get
                Return Global.Agnitio.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
